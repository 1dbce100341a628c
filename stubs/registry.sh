#!/usr/bin/env bash
# Stand-in for the Windows registry's standard keys. Windows always has
# HKCU\SOFTWARE\Microsoft\Windows\CurrentVersion\Run and ...\SessionInformation;
# Mono's registry store starts empty, so this creates both keys there (one folder a key).
set -e
keys="$HOME/.mono/registry/CurrentUser/software/microsoft/windows/currentversion"
mkdir -p "$keys/run" "$keys/sessioninformation"
