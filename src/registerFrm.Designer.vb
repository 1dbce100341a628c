<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Friend Class registerFrm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tbCurrentUser = New System.Windows.Forms.TextBox
        Me.tbValidPwd = New System.Windows.Forms.TextBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.btnEncode = New System.Windows.Forms.Button
        Me.btnGetID = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'tbCurrentUser
        '
        Me.tbCurrentUser.Location = New System.Drawing.Point(86, 34)
        Me.tbCurrentUser.Name = "tbCurrentUser"
        Me.tbCurrentUser.Size = New System.Drawing.Size(175, 20)
        Me.tbCurrentUser.TabIndex = 21
        Me.tbCurrentUser.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbCurrentUser, "User name created automatically")
        '
        'tbValidPwd
        '
        Me.tbValidPwd.Location = New System.Drawing.Point(86, 82)
        Me.tbValidPwd.Name = "tbValidPwd"
        Me.tbValidPwd.Size = New System.Drawing.Size(175, 20)
        Me.tbValidPwd.TabIndex = 20
        Me.tbValidPwd.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.tbValidPwd, "License ID to activate software after trial")
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(201, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(60, 26)
        Me.btnOK.TabIndex = 22
        Me.btnOK.Text = "Validate"
        Me.ToolTip1.SetToolTip(Me.btnOK, "Check License ID and exit")
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "User Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "License ID"
        '
        'btnEncode
        '
        Me.btnEncode.Enabled = False
        Me.btnEncode.Location = New System.Drawing.Point(21, 133)
        Me.btnEncode.Name = "btnEncode"
        Me.btnEncode.Size = New System.Drawing.Size(59, 26)
        Me.btnEncode.TabIndex = 25
        Me.btnEncode.Text = "Encode"
        Me.btnEncode.UseVisualStyleBackColor = True
        Me.btnEncode.Visible = False
        '
        'btnGetID
        '
        Me.btnGetID.Location = New System.Drawing.Point(125, 133)
        Me.btnGetID.Name = "btnGetID"
        Me.btnGetID.Size = New System.Drawing.Size(60, 26)
        Me.btnGetID.TabIndex = 26
        Me.btnGetID.Text = "Get ID"
        Me.ToolTip1.SetToolTip(Me.btnGetID, "Online purchase of license")
        Me.btnGetID.UseVisualStyleBackColor = True
        '
        'registerFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 190)
        Me.Controls.Add(Me.btnGetID)
        Me.Controls.Add(Me.btnEncode)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tbCurrentUser)
        Me.Controls.Add(Me.tbValidPwd)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "registerFrm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tbCurrentUser As System.Windows.Forms.TextBox
    Friend WithEvents tbValidPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnEncode As System.Windows.Forms.Button
    Friend WithEvents btnGetID As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
