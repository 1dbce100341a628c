' Registers a license ID for the current user. On load the form shows the shared userName and
' validPass; encode fills the ID box by encrypting the name box, and OK accepts the ID only when
' it decrypts to userName. Accepted IDs are saved with the name in the current user's registry,
' and the form closes either way.
Imports Microsoft.Win32
Imports QikPass.modCommon
Imports Crypto
Partial Friend Class registerFrm
   
   Private Sub register_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      '---prepare form---
        tbCurrentUser.Text = userName
        tbValidPwd.Text = validPass

   End Sub


   Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Dim strLicense As String
        Dim currentUser As String = ""
        strLicense = ""
        '---save validate pwd---

        validPass = tbValidPwd.Text
        ' validPass already holds the typed ID here, so it changes even when the ID is rejected;
        ' the match below only gates the registry write.
        strLicense = Global.QikPass.QikPass.MacroForm.stringDecrypt(tbValidPwd.Text)

        If strLicense = userName Then
            Dim objReg As RegistryKey = Registry.CurrentUser.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\SessionInformation", True)
            objReg.SetValue("UserName", userName.ToString)
            objReg.SetValue("qikPassValidPwd", validPass.ToString)
            objReg.Close()
            MsgBox("License ID accepted", MsgBoxStyle.Information, "Quick Password")
        Else
            MsgBox("License ID rejected", MsgBoxStyle.Information, "Quick Password")
        End If

        Me.Close()


   End Sub

   Private Sub btnEncode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEncode.Click

        Dim strE As String
        Dim currentUser As String = ""
        strE = ""
        currentUser = tbCurrentUser.Text
        ' Encrypts the name box, not userName, so OK accepts the result only while that box still
        ' matches userName.
        tbValidPwd.Text = Global.QikPass.QikPass.MacroForm.stringEncrypt(currentUser)

   End Sub

    Private Sub btnGetID_Click(sender As System.Object, e As System.EventArgs) Handles btnGetID.Click

        Dim lngReturn As Integer
        ' Opens the purchase page through the shell.
        ' "" reads as no parameters and the current folder; Mono fails on vbNullString there.
        ShellExecute(Me.Handle.ToInt32, "open", "http://www.vendor.example/QikPass/index.htm", _
                                                             "", "", lngReturn)

    End Sub
End Class
