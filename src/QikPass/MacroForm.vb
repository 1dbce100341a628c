Imports Microsoft.Win32
Imports Crypto

Namespace QikPass
''' <summary>
''' The main window: opens the password generator, the options and the registration dialogs.
''' </summary>
Public Class MacroForm
    Private Shared ReadOnly licenceCipher As New Cipher("QikPass")

    Public Shared Function stringEncrypt(ByVal plainText As String) As String
        Return licenceCipher.Encrypt(plainText)
    End Function

    Public Shared Function stringDecrypt(ByVal cipherText As String) As String
        Return licenceCipher.Decrypt(cipherText)
    End Function

    ''' <summary>
    ''' Reads back what registerFrm saved; with no saved name the login name is used.
    ''' </summary>
    Private Sub MacroForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim objReg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\SessionInformation")
        userName = objReg.GetValue("UserName", Environment.UserName).ToString
        validPass = objReg.GetValue("qikPassValidPwd", "").ToString
        objReg.Close()
    End Sub

    Private Sub btnPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassword.Click
        ' Accept disposes the generator, so each click needs a new one.
        Dim generator As New PWDGenerate
        AddHandler generator.PasswordUpdated, AddressOf generator_PasswordUpdated
        generator.ShowDialog()
        ' Mono leaves the main window disabled when a dialog disposes itself while it is shown.
        Me.Enabled = True
    End Sub

    Private Sub generator_PasswordUpdated(ByVal sender As Object, ByVal e As PasswordUpdateEventArgs)
        txtPassword.Text = e.Password
    End Sub

    Private Sub btnOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOptions.Click
        mainOptions.ShowDialog()
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        registerFrm.ShowDialog()
    End Sub
End Class
End Namespace
