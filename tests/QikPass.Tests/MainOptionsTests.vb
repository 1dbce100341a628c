Imports System.Reflection
Imports Microsoft.Win32
Imports QikPass.QikPass
Imports QikPass.modCommon

''' <summary>
''' Checks the options dialog through MacroForm: which hot keys, delays and auto-lock settings OK
''' stores in the shared modCommon values, how the delay boxes filter keys, and how the
''' run-at-startup box and Reset write the current user's Run value.
''' </summary>
Public Class MainOptionsTests

    ''' <summary>
    ''' The action is posted before the click because mainOptions.ShowDialog blocks; act must end
    ''' the dialog with OK or Close, or the click never returns.
    ''' </summary>
    Private Shared Sub WithOptions(ByVal main As MacroForm, ByVal act As Action(Of mainOptions))
        Ui.WhenOpen(Of mainOptions)(act)
        main.btnOptions.PerformClick()
    End Sub

    ''' <summary>
    ''' Raises a control's event as a user's click or keystroke does, through its protected On... method.
    ''' </summary>
    Private Shared Sub Raise(ByVal control As Control, ByVal method As String, ByVal e As EventArgs)
        ' The lookup is by the exact type of e, so OnKeyPress(KeyPressEventArgs) or
        ' OnClick(EventArgs) is found; NonPublic is needed because these methods are protected.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(control, {e})
    End Sub

    ''' <summary>
    ''' Returns KeyChar as it stands after the handlers have run, so a key that the box rejects
    ''' comes back as ChrW(0).
    ''' </summary>
    Private Shared Function Press(ByVal box As TextBox, ByVal key As Char) As Char
        Dim e As New KeyPressEventArgs(key)
        Raise(box, "OnKeyPress", e)
        Return e.KeyChar
    End Function

    ''' <summary>
    ''' One click on each hot-key button swaps it between two values: the test goes from RControlKey
    ''' to Ctrl-F5 and back to RControlKey on the next pass.
    ''' </summary>
    Private Shared Sub SwitchHotKeys(ByVal dialog As mainOptions)
        dialog.btnStopHotKey.PerformClick()
        dialog.btnStartHotKey.PerformClick()
        dialog.btnBreakHotKey.PerformClick()
    End Sub

    ''' <summary>
    ''' GetValue gives Nothing when the program's value is absent from the Run key, which is how the
    ''' test sees it removed.
    ''' </summary>
    Private Shared Function RunValue() As Object
        Return Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").GetValue("QikPass")
    End Function

    <Fact>
    Public Sub OkStoresTheHotKeysDelaysAndAutoLock()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       ' OK with nothing changed stores the starting settings.
                       WithOptions(main, Sub(dialog) dialog.btnOK.PerformClick())
                       Assert.Equal({"RControlKey", "Ctrl-OemPeriod", "Escape"}, {startHotKey, stopHotKey, breakHotKey})
                       Assert.Equal({5, 3}, {initDelayTime, charDelayTime})
                       Assert.True(autoLockFlag)
                       Assert.Equal(1, autoLockWaitTime)

                       WithOptions(main, Sub(dialog)
                                             ' Second pass through the dialog: swaps all three hot
                                             ' keys and sets new delays before OK.
                                             SwitchHotKeys(dialog)
                                             dialog.delayTimeInit.Text = "7"
                                             dialog.delayTimeTB.Text = "9"
                                             ' "None" turns auto-lock off; the test does not check
                                             ' the wait time in that case.
                                             dialog.cboLockWaitTime.SelectedItem = "None"
                                             dialog.btnOK.PerformClick()
                                         End Sub)
                       Assert.Equal({"Ctrl-F5", "Ctrl-Alt-OemPeriod", "Shift-Escape"}, {startHotKey, stopHotKey, breakHotKey})
                       Assert.Equal({7, 9}, {initDelayTime, charDelayTime})
                       Assert.False(autoLockFlag)

                       WithOptions(main, Sub(dialog)
                                             ' A second swap returns each hot key to its first
                                             ' value.
                                             SwitchHotKeys(dialog)
                                             ' Choosing a number turns auto-lock back on and
                                             ' stores that number as the wait time.
                                             dialog.cboLockWaitTime.SelectedItem = "10"
                                             dialog.btnOK.PerformClick()
                                         End Sub)
                       Assert.Equal({"RControlKey", "Ctrl-OemPeriod", "Escape"}, {startHotKey, stopHotKey, breakHotKey})
                       Assert.True(autoLockFlag)
                       Assert.Equal(10, autoLockWaitTime)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub DelayBoxesTakeDigitsCapOnEnterAndSaveEmptyAsZero()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       WithOptions(main, Sub(dialog)
                                             For Each box As TextBox In {dialog.delayTimeInit, dialog.delayTimeTB}
                                                 ' Letters are dropped, while digits and backspace
                                                 ' (ChrW(8)) pass through unchanged.
                                                 Assert.Equal(ChrW(0), Press(box, "a"c))
                                                 Assert.Equal("5"c, Press(box, "5"c))
                                                 Assert.Equal(ChrW(8), Press(box, ChrW(8)))
                                                 box.Text = ""
                                                 ' Enter on an empty box leaves it empty rather than
                                                 ' filling in a value.
                                                 Press(box, ChrW(13))
                                                 Assert.Equal("", box.Text)
                                             Next
                                             ' Enter caps the starting delay, so 35 becomes 20.
                                             dialog.delayTimeInit.Text = "35"
                                             Press(dialog.delayTimeInit, ChrW(13))
                                             Assert.Equal("20", dialog.delayTimeInit.Text)
                                             ' The delay between characters is capped at 100, so
                                             ' 150 becomes 100.
                                             dialog.delayTimeTB.Text = "150"
                                             Press(dialog.delayTimeTB, ChrW(13))
                                             Assert.Equal("100", dialog.delayTimeTB.Text)
                                             ' Closed without OK, so nothing typed in this pass is
                                             ' stored.
                                             dialog.Close()
                                         End Sub)
                       WithOptions(main, Sub(dialog)
                                             ' An empty starting delay saved with OK is stored as
                                             ' 0.
                                             dialog.delayTimeInit.Text = ""
                                             dialog.btnOK.PerformClick()
                                         End Sub)
                       Assert.Equal(0, initDelayTime)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub RunAtStartupAndResetWriteTheRunValue()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       WithOptions(main, Sub(dialog)
                                             ' Raised as a click rather than by setting Checked,
                                             ' because the registry write is expected from the
                                             ' click; each click flips Checked as well.
                                             Raise(dialog.chkRun, "OnClick", EventArgs.Empty)
                                             Assert.True(dialog.chkRun.Checked)
                                             Assert.Equal(Application.ExecutablePath, RunValue())
                                             ' The second click unchecks the box and removes the
                                             ' Run value.
                                             Raise(dialog.chkRun, "OnClick", EventArgs.Empty)
                                             Assert.Null(RunValue())

                                             SwitchHotKeys(dialog)
                                             dialog.delayTimeInit.Text = "9"
                                             dialog.delayTimeTB.Text = "9"
                                             dialog.cboLockWaitTime.SelectedItem = "None"
                                             dialog.btnReset.PerformClick()
                                             ' The labels show the display forms of the default
                                             ' keys, such as R-Ctrl and Ctrl-., and not the stored
                                             ' names such as RControlKey.
                                             Assert.Equal({"R-Ctrl", "Ctrl-.", "Esc", "3", "3", "5"},
                                                          {dialog.lblStartHotKey.Text, dialog.lblStopHotKey.Text, dialog.lblBreakHotKey.Text,
                                                           dialog.delayTimeInit.Text, dialog.delayTimeTB.Text, CStr(dialog.cboLockWaitTime.SelectedItem)})
                                             ' Reset also turns run-at-startup back on and writes
                                             ' the executable path to the Run value again.
                                             Assert.True(dialog.chkRun.Checked)
                                             Assert.Equal(Application.ExecutablePath, RunValue())
                                             ' Closed without OK, so only the Run value, which is
                                             ' written at once, outlives this dialog.
                                             dialog.Close()
                                         End Sub)
                   End Using
               End Sub)
    End Sub
End Class
