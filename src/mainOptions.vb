Public Class mainOptions
    ''' <summary>
    ''' Values under this per-user Run key are launched by Windows at logon; the key is opened
    ''' writable so the startup checkbox and Reset can add or remove the entry.
    ''' </summary>
    Private rkApp As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
    ' ----Hotkey config--------------------------------------------------
    Private Sub btnStopHotKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStopHotKey.Click
        ' Swith between ctrl-dot and ctrl-alt-dot
        stopHotKey = lblStopHotKey.Text
        ' The stored name uses the key name OemPeriod while the label shows "."; any label text
        ' other than "Ctrl-." flips to Ctrl-.
        If stopHotKey = "Ctrl-." Then
            lblStopHotKey.Text = "Ctrl-Alt-."
            stopHotKey = "Ctrl-Alt-OemPeriod"
        Else
            lblStopHotKey.Text = "Ctrl-."
            stopHotKey = "Ctrl-OemPeriod"
        End If
    End Sub
    Private Sub btnStartHotKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStartHotKey.Click
        ' Switch between Ctrk-F5 and R-Ctrl
        startHotKey = lblStartHotKey.Text
        If startHotKey = "Ctrl-F5" Then
            lblStartHotKey.Text = "R-Ctrl"
            startHotKey = "RControlKey"
        Else
            lblStartHotKey.Text = "Ctrl-F5"
            startHotKey = "Ctrl-F5"
        End If
    End Sub
    ''' <summary>
    ''' Like the other two toggles, this reads the label, so it flips what is shown after Reset too.
    ''' </summary>
    Private Sub btnBreakHotKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBreakHotKey.Click
        ' Switch between Shift-Esc and Esc
        If lblBreakHotKey.Text = "Shift-Esc" Then
            lblBreakHotKey.Text = "Esc"
            breakHotKey = "Escape"
        Else
            lblBreakHotKey.Text = "Shift-Esc"
            breakHotKey = "Shift-Escape"
        End If
    End Sub

    '------------------------------------------------------------------------
    '   Load screen to options.
    '   cbQuickKey;         Quick play key / regular key combination play flag
    '   cbKeyOnly;          Key hook only / Mouse, Keyboard hook flag
    '   btnStopHotkey;      Pause stop key config
    '   btnStartHotkey;     Pause start(resume) key config
    '   btnBreakHotKey      Pause break(stop/quit) key
    '
    '   delayTimeInit;      Initialize delay for leveling off the speed
    '   delayTimeTB;       Delay time between each key
    '   cboLockWaitTime;   Auto Lock Wait time
    '-------------------------------------------------------------------------------
    Private Sub cbQuickKey_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbQuickKey.Click
        ' Quick Key or Regular Key Play
        If quickKeyFlag = False Then
            quickKeyFlag = True
            cbQuickKey.Checked = True
        Else
            quickKeyFlag = False
            cbQuickKey.Checked = False
        End If
    End Sub
    Private Sub cbKeyOnly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbKeyOnly.Click
        ' Play Key Only
        If keyHookOnlyFlag = False Then
            keyHookOnlyFlag = True
        Else
            keyHookOnlyFlag = False
        End If
    End Sub
    ''' <summary>
    ''' Click runs after Checked has toggled, so Checked is the new state. DeleteValue with False
    ''' does not throw when the value is absent.
    ''' </summary>
    Private Sub chkRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRun.Click
        ' Run at system startup
        If chkRun.Checked = True Then
            rkApp.SetValue("QikPass", Application.ExecutablePath)
        Else
            rkApp.DeleteValue("QikPass", False)
        End If
    End Sub
    Private Sub delayTimeInit_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayTimeInit.KeyPress
        Dim delayTime As Integer
        Dim char1 As Integer = 0
        delayTime = 0
        ' Errors from CInt on non-numeric text are skipped silently.
        On Error Resume Next

        char1 = AscW(e.KeyChar)
        Dim strInit As String = "0123456789"
        ' Control characters (code 26 or less, e.g. Backspace 8, Enter 13) pass; other non-digits
        ' such as "a" (97) are dropped.
        If char1 > 26 Then
            If InStr(strInit, Chr(char1)) = 0 Then
                e.KeyChar = "" ' Cancel the key
            End If
        End If
        If e.KeyChar = vbCr Then
            If delayTimeInit.Text = "" Then
                Exit Sub
            Else
                delayTime = CInt(delayTimeInit.Text)
                ' Enter applies the cap at once; "35" becomes "20".
                If delayTime > 20 Then
                    delayTimeInit.Text = "20"
                End If
                Exit Sub
            End If
        End If
    End Sub
    Private Sub delayTimeTB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles delayTimeTB.KeyPress
        Dim delayTime As Integer
        Dim char1 As Integer = 0
        delayTime = 0
        On Error Resume Next

        char1 = AscW(e.KeyChar)
        Dim strInit As String = "0123456789"
        If char1 > 26 Then
            If InStr(strInit, Chr(char1)) = 0 Then
                e.KeyChar = ""
            End If
        End If
        If e.KeyChar = vbCr Then
            If delayTimeTB.Text = "" Then
                Exit Sub
            Else
                delayTime = CInt(delayTimeTB.Text)
                ' Same filter as the init delay, capped at 100 on Enter.
                If delayTime > 100 Then
                    delayTimeTB.Text = "100"
                End If
                Exit Sub
            End If
        End If
    End Sub
    ''' <summary>
    ''' The labels decide the saved hotkeys, so whatever the toggle buttons or Reset left on screen
    ''' is what gets stored.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Update startHotKey and stopHotKey
        If lblStartHotKey.Text = "R-Ctrl" Then
            startHotKey = "RControlKey"
        Else
            startHotKey = "Ctrl-F5"
        End If
        ' Update stopHotKey
        If lblStopHotKey.Text = "Ctrl-." Then
            stopHotKey = "Ctrl-OemPeriod"
        Else
            stopHotKey = "Ctrl-Alt-OemPeriod"
        End If
        ' Pause Break HotKey update
        If lblBreakHotKey.Text = "Esc" Then
            breakHotKey = "Escape"
        Else
            breakHotKey = "Shift-Escape"
        End If
        ' Update delayTime; an empty box gives 0, and the caps that Enter applies hold here too
        delayTimeInit.Text = Math.Min(Val(delayTimeInit.Text), 20)
        delayTimeTB.Text = Math.Min(Val(delayTimeTB.Text), 100)
        initDelayTime = CInt(delayTimeInit.Text)
        charDelayTime = CInt(delayTimeTB.Text)
        ' Update cboLockWaitTime.SelectedItem
        autoLockWaitTimeStr = cboLockWaitTime.SelectedItem
        ' A missing selection compares equal to "" in VB, so no selection falls back to one
        ' minute.
        If autoLockWaitTimeStr = "" Then
            cboLockWaitTime.Text = 1
            autoLockWaitTimeStr = "1"
        End If
        ' "None" only clears the flag and leaves autoLockWaitTime at its previous value.
        If autoLockWaitTimeStr = "None" Then
            autoLockFlag = False
        Else
            autoLockWaitTime = Convert.ToInt16(autoLockWaitTimeStr)
            cboLockWaitTime.Text = autoLockWaitTime
            autoLockFlag = True
        End If
        Me.Close()
    End Sub
    ''' <summary>
    ''' Setting chkRun.Checked in code does not raise Click, so the Run entry is written here
    ''' directly. Hotkey variables are not touched; btnOK rebuilds them from the labels.
    ''' </summary>
    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click
        rkApp.SetValue("QikPass", Application.ExecutablePath)
        lblStartHotKey.Text = "R-Ctrl"
        lblStopHotKey.Text = "Ctrl-."
        lblBreakHotKey.Text = "Esc"
        delayTimeInit.Text = "3"
        delayTimeTB.Text = "3"
        cboLockWaitTime.SelectedItem = "5"
        cbQuickKey.Checked = True
        cbKeyOnly.Checked = True
        chkRun.Checked = True
    End Sub
End Class
