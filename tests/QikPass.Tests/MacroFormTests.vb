Imports Microsoft.Win32
Imports QikPass.QikPass

Public Class MacroFormTests
    Private Const SessionKey As String = "SOFTWARE\Microsoft\Windows\CurrentVersion\SessionInformation"

    <Fact>
    Public Sub ShowsThePasswordAcceptedFromTheGenerator()
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       Dim generated As String = Nothing
                       Ui.WhenOpen(Of PWDGenerate)(Sub(generator)
                                                       generator.tsbPassword.PerformClick()
                                                       generated = generator.txtPassword.Text
                                                       generator.btnAccept.PerformClick()
                                                   End Sub)
                       main.btnPassword.PerformClick()
                       Assert.Equal(8, generated.Length)
                       Assert.Equal(generated, main.txtPassword.Text)
                       Assert.True(main.Enabled)
                   End Using
               End Sub)
    End Sub

    <Theory>
    <InlineData("not a licence id")>
    <InlineData("")>
    Public Sub RegistrationRejectsAnIdThatIsNotTheUsers(ByVal licenceId As String)
        Ui.Run(Sub()
                   Using main As New MacroForm()
                       main.Show()
                       Dim message As String = Nothing
                       Ui.WhenOpen(Of registerFrm)(Sub(register)
                                                       register.tbValidPwd.Text = licenceId
                                                       Ui.WhenMessageBox(Sub(text) message = text)
                                                       register.btnOK.PerformClick()
                                                   End Sub)
                       main.btnRegister.PerformClick()
                       Assert.Equal("License ID rejected", message)
                   End Using
               End Sub)
        Dim session As RegistryKey = Registry.CurrentUser.OpenSubKey(SessionKey)
        Assert.Null(session.GetValue("UserName"))
        Assert.Null(session.GetValue("qikPassValidPwd"))
    End Sub
End Class
