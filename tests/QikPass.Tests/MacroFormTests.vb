Imports Microsoft.Win32
Imports QikPass.QikPass

''' <summary>
''' Drives MacroForm through its buttons and checks what reaches its password box, its registration
''' message and the session registry key.
''' </summary>
Public Class MacroFormTests
    Private Const SessionKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\SessionInformation"

    ''' <summary>
    ''' dup and dup2 from libc copy a file descriptor; descriptor 1 is standard output.
    ''' </summary>
    Private Declare Function dup Lib "libc" (ByVal fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (ByVal fd As Integer, ByVal fd2 As Integer) As Integer

    ''' <summary>
    ''' Runs act with the process's standard output, where the shell stand-in prints, sent to a
    ''' file, and returns what was printed there.
    ''' </summary>
    Private Shared Function NativeOutput(ByVal act As Action) As String
        Dim path As String = IO.Path.GetTempFileName()
        Using file As New IO.FileStream(path, IO.FileMode.Create)
            ' Keeps a second descriptor for the real standard output, so it can be put back once
            ' act is done.
            Dim saved As Integer = dup(1)
            ' From here on, anything native code writes to descriptor 1 lands in the temporary
            ' file rather than the console.
            dup2(file.SafeFileHandle.DangerousGetHandle().ToInt32(), 1)
            Try
                act()
            Finally
                ' Restored in Finally, so a failing act still leaves standard output where it was
                ' for the rest of the run.
                dup2(saved, 1)
            End Try
        End Using
        Return IO.File.ReadAllText(path)
    End Function

    <Fact>
    Public Sub ShowsThePasswordAcceptedFromTheGenerator()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       Dim generated As String = Nothing
                       ' Posted before the click, because btnPassword_Click blocks in ShowDialog
                       ' until Accept ends the generator; the password is read before Accept,
                       ' which disposes the generator.
                       Ui.WhenOpen(Of PWDGenerate)(Sub(generator)
                                                       generator.tsbPassword.PerformClick()
                                                       generated = generator.txtPassword.Text
                                                       generator.btnAccept.PerformClick()
                                                   End Sub)
                       main.btnPassword.PerformClick()
                       Assert.Equal(8, generated.Length)
                       Assert.Equal(generated, main.txtPassword.Text)
                       ' The main window must be enabled again after the generator disposed itself
                       ' while it was shown.
                       Assert.True(main.Enabled)
                   End Using
               End Sub)
    End Sub

    <Theory>
    <InlineData("not a licence id")>
    <InlineData("")>
    <InlineData("1234")>
    Public Sub RegistrationRejectsAnIdThatIsNotTheUsers(ByVal licenceId As String)
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       Dim message As String = Nothing
                       Ui.WhenOpen(Of registerFrm)(Sub(register)
                                                       register.tbValidPwd.Text = licenceId
                                                       ' Posted before OK, so the message box that OK
                                                       ' raises is caught and closed from its own loop.
                                                       Ui.WhenMessageBox(Sub(text) message = text)
                                                       register.btnOK.PerformClick()
                                                   End Sub)
                       main.btnRegister.PerformClick()
                       Assert.Equal("License ID rejected", message)
                   End Using
               End Sub)
        ' After a rejection, neither the user name nor the licence value may be written to the key
        ' that MacroForm_Load reads.
        Dim session As RegistryKey = Registry.CurrentUser.OpenSubKey(SessionKey)
        Assert.Null(session.GetValue("UserName"))
        Assert.Null(session.GetValue("qikPassValidPwd"))
    End Sub

    <Fact>
    Public Sub GetIdAsksTheShellForThePurchasePage()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       Dim stillOpen As Boolean = False
                       Ui.WhenOpen(Of registerFrm)(Sub(register)
                                                       register.btnGetID.PerformClick()
                                                       ' Read before Close: the test expects GetID to leave
                                                       ' the registration dialog open.
                                                       stillOpen = register.Visible
                                                       register.Close()
                                                   End Sub)
                       ' The whole modal registration dialog runs inside the redirection, so the
                       ' line printed when GetID asks the shell to open the purchase page is
                       ' captured.
                       Dim printed As String = NativeOutput(AddressOf main.btnRegister.PerformClick)
                       Assert.Contains("ShellExecute: open http://www.vendor.example/QikPass/index.htm", printed)
                       Assert.True(stillOpen)
                   End Using
               End Sub)
    End Sub
End Class
