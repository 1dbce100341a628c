<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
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
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ofdFilename = New System.Windows.Forms.OpenFileDialog
        Me.chbPWDNumbered = New System.Windows.Forms.CheckBox
        Me.chbPWDReOrder = New System.Windows.Forms.CheckBox
        Me.comboPWDLen = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.comboDictionary = New System.Windows.Forms.ComboBox
        Me.lblFilename = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 0, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(137, 73)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 43.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(91, 87)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'OK_Button
        '
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.Location = New System.Drawing.Point(12, 54)
        Me.OK_Button.Name = "OK_Button"
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.OK_Button, "Update settings and exit")
        '
        'Cancel_Button
        '
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Location = New System.Drawing.Point(12, 10)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.ToolTip1.SetToolTip(Me.Cancel_Button, "Discard and exit")
        '
        'ofdFilename
        '
        Me.ofdFilename.DefaultExt = "txt"
        Me.ofdFilename.FileName = "Untitled"
        Me.ofdFilename.Filter = "Text files|*.txt|All files |*.*"
        '
        'chbPWDNumbered
        '
        Me.chbPWDNumbered.AutoSize = True
        Me.chbPWDNumbered.Location = New System.Drawing.Point(15, 108)
        Me.chbPWDNumbered.Name = "chbPWDNumbered"
        Me.chbPWDNumbered.Size = New System.Drawing.Size(112, 17)
        Me.chbPWDNumbered.TabIndex = 4
        Me.chbPWDNumbered.Text = "Number Password"
        Me.ToolTip1.SetToolTip(Me.chbPWDNumbered, "Add 2 random digits to password")
        Me.chbPWDNumbered.UseVisualStyleBackColor = True
        '
        'chbPWDReOrder
        '
        Me.chbPWDReOrder.AutoSize = True
        Me.chbPWDReOrder.Location = New System.Drawing.Point(15, 143)
        Me.chbPWDReOrder.Name = "chbPWDReOrder"
        Me.chbPWDReOrder.Size = New System.Drawing.Size(113, 17)
        Me.chbPWDReOrder.TabIndex = 5
        Me.chbPWDReOrder.Text = "Reorder Password"
        Me.ToolTip1.SetToolTip(Me.chbPWDReOrder, "Shuffle characters in password")
        Me.chbPWDReOrder.UseVisualStyleBackColor = True
        '
        'comboPWDLen
        '
        Me.comboPWDLen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboPWDLen.FormattingEnabled = True
        Me.comboPWDLen.Location = New System.Drawing.Point(58, 56)
        Me.comboPWDLen.MaxDropDownItems = 36
        Me.comboPWDLen.Name = "comboPWDLen"
        Me.comboPWDLen.Size = New System.Drawing.Size(57, 21)
        Me.comboPWDLen.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.comboPWDLen, "Assign length of password")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 59)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Length"
        '
        'comboDictionary
        '
        Me.comboDictionary.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comboDictionary.FormattingEnabled = True
        Me.comboDictionary.Items.AddRange(New Object() {"dictionaryUS", "dictionaryUK"})
        Me.comboDictionary.Location = New System.Drawing.Point(72, 18)
        Me.comboDictionary.MaxDropDownItems = 36
        Me.comboDictionary.Name = "comboDictionary"
        Me.comboDictionary.Size = New System.Drawing.Size(110, 21)
        Me.comboDictionary.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.comboDictionary, "Choose dictionary")
        '
        'lblFilename
        '
        Me.lblFilename.AutoSize = True
        Me.lblFilename.Location = New System.Drawing.Point(12, 21)
        Me.lblFilename.Name = "lblFilename"
        Me.lblFilename.Size = New System.Drawing.Size(54, 13)
        Me.lblFilename.TabIndex = 8
        Me.lblFilename.Text = "Dictionary"
        '
        'Options
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(240, 186)
        Me.Controls.Add(Me.comboDictionary)
        Me.Controls.Add(Me.lblFilename)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.comboPWDLen)
        Me.Controls.Add(Me.chbPWDReOrder)
        Me.Controls.Add(Me.chbPWDNumbered)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Password Options"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents ofdFilename As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chbPWDNumbered As System.Windows.Forms.CheckBox
    Friend WithEvents chbPWDReOrder As System.Windows.Forms.CheckBox
    Friend WithEvents comboPWDLen As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comboDictionary As System.Windows.Forms.ComboBox
    Friend WithEvents lblFilename As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

End Class
