<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class mainOptions
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnBreakHotKey = New System.Windows.Forms.Button
        Me.lblBreakHotKey = New System.Windows.Forms.Label
        Me.btnStopHotKey = New System.Windows.Forms.Button
        Me.btnStartHotKey = New System.Windows.Forms.Button
        Me.lblStopHotKey = New System.Windows.Forms.Label
        Me.lblStartHotKey = New System.Windows.Forms.Label
        Me.cbQuickKey = New System.Windows.Forms.CheckBox
        Me.chkRun = New System.Windows.Forms.CheckBox
        Me.cbKeyOnly = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.delayTimeInit = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.delayTimeTB = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboLockWaitTime = New System.Windows.Forms.ComboBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnOK = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'btnReset
        '
        Me.btnReset.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnReset.Location = New System.Drawing.Point(75, 168)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(67, 23)
        Me.btnReset.TabIndex = 52
        Me.btnReset.Text = "Reset"
        Me.ToolTip1.SetToolTip(Me.btnReset, "Restore default settings")
        '
        'btnBreakHotKey
        '
        Me.btnBreakHotKey.Location = New System.Drawing.Point(21, 80)
        Me.btnBreakHotKey.Name = "btnBreakHotKey"
        Me.btnBreakHotKey.Size = New System.Drawing.Size(45, 20)
        Me.btnBreakHotKey.TabIndex = 41
        Me.btnBreakHotKey.Text = "Break"
        Me.ToolTip1.SetToolTip(Me.btnBreakHotKey, "Switch hotkey for program break")
        Me.btnBreakHotKey.UseVisualStyleBackColor = True
        '
        'lblBreakHotKey
        '
        Me.lblBreakHotKey.AutoSize = True
        Me.lblBreakHotKey.Location = New System.Drawing.Point(72, 83)
        Me.lblBreakHotKey.Name = "lblBreakHotKey"
        Me.lblBreakHotKey.Size = New System.Drawing.Size(25, 13)
        Me.lblBreakHotKey.TabIndex = 40
        Me.lblBreakHotKey.Text = "Esc"
        '
        'btnStopHotKey
        '
        Me.btnStopHotKey.Location = New System.Drawing.Point(21, 24)
        Me.btnStopHotKey.Name = "btnStopHotKey"
        Me.btnStopHotKey.Size = New System.Drawing.Size(45, 20)
        Me.btnStopHotKey.TabIndex = 39
        Me.btnStopHotKey.Text = "Stop"
        Me.ToolTip1.SetToolTip(Me.btnStopHotKey, "Switch hotkey for record stop")
        Me.btnStopHotKey.UseVisualStyleBackColor = True
        '
        'btnStartHotKey
        '
        Me.btnStartHotKey.Location = New System.Drawing.Point(21, 52)
        Me.btnStartHotKey.Name = "btnStartHotKey"
        Me.btnStartHotKey.Size = New System.Drawing.Size(45, 20)
        Me.btnStartHotKey.TabIndex = 38
        Me.btnStartHotKey.Text = "Run"
        Me.ToolTip1.SetToolTip(Me.btnStartHotKey, "Switch hotkey for play back")
        Me.btnStartHotKey.UseVisualStyleBackColor = True
        '
        'lblStopHotKey
        '
        Me.lblStopHotKey.AutoSize = True
        Me.lblStopHotKey.Location = New System.Drawing.Point(72, 28)
        Me.lblStopHotKey.Name = "lblStopHotKey"
        Me.lblStopHotKey.Size = New System.Drawing.Size(28, 13)
        Me.lblStopHotKey.TabIndex = 37
        Me.lblStopHotKey.Text = "Ctrl-."
        '
        'lblStartHotKey
        '
        Me.lblStartHotKey.AutoSize = True
        Me.lblStartHotKey.Location = New System.Drawing.Point(72, 55)
        Me.lblStartHotKey.Name = "lblStartHotKey"
        Me.lblStartHotKey.Size = New System.Drawing.Size(33, 13)
        Me.lblStartHotKey.TabIndex = 36
        Me.lblStartHotKey.Text = "R-Ctrl"
        '
        'cbQuickKey
        '
        Me.cbQuickKey.AutoSize = True
        Me.cbQuickKey.BackColor = System.Drawing.SystemColors.Control
        Me.cbQuickKey.Checked = True
        Me.cbQuickKey.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbQuickKey.Enabled = False
        Me.cbQuickKey.Location = New System.Drawing.Point(-6, 152)
        Me.cbQuickKey.Name = "cbQuickKey"
        Me.cbQuickKey.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbQuickKey.Size = New System.Drawing.Size(75, 17)
        Me.cbQuickKey.TabIndex = 44
        Me.cbQuickKey.Text = "Quick Key"
        Me.ToolTip1.SetToolTip(Me.cbQuickKey, "Quick / Regular key play")
        Me.cbQuickKey.UseVisualStyleBackColor = False
        Me.cbQuickKey.Visible = False
        '
        'chkRun
        '
        Me.chkRun.AutoSize = True
        Me.chkRun.Location = New System.Drawing.Point(21, 120)
        Me.chkRun.Name = "chkRun"
        Me.chkRun.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.chkRun.Size = New System.Drawing.Size(93, 17)
        Me.chkRun.TabIndex = 43
        Me.chkRun.Text = "Run at startup"
        Me.ToolTip1.SetToolTip(Me.chkRun, "Automatic startup on / off")
        '
        'cbKeyOnly
        '
        Me.cbKeyOnly.AutoSize = True
        Me.cbKeyOnly.BackColor = System.Drawing.SystemColors.Control
        Me.cbKeyOnly.Enabled = False
        Me.cbKeyOnly.Location = New System.Drawing.Point(-22, 180)
        Me.cbKeyOnly.Name = "cbKeyOnly"
        Me.cbKeyOnly.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cbKeyOnly.Size = New System.Drawing.Size(91, 17)
        Me.cbKeyOnly.TabIndex = 42
        Me.cbKeyOnly.Text = "Play Key Only"
        Me.ToolTip1.SetToolTip(Me.cbKeyOnly, "Key play / Mouse & key play")
        Me.cbKeyOnly.UseVisualStyleBackColor = False
        Me.cbKeyOnly.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(166, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "Init Delay"
        '
        'delayTimeInit
        '
        Me.delayTimeInit.Location = New System.Drawing.Point(220, 25)
        Me.delayTimeInit.Name = "delayTimeInit"
        Me.delayTimeInit.Size = New System.Drawing.Size(30, 20)
        Me.delayTimeInit.TabIndex = 47
        Me.delayTimeInit.Text = "5"
        Me.delayTimeInit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.delayTimeInit, "Initial delay time")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(162, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Key Delay"
        '
        'delayTimeTB
        '
        Me.delayTimeTB.Location = New System.Drawing.Point(220, 67)
        Me.delayTimeTB.Name = "delayTimeTB"
        Me.delayTimeTB.Size = New System.Drawing.Size(30, 20)
        Me.delayTimeTB.TabIndex = 45
        Me.delayTimeTB.Text = "3"
        Me.delayTimeTB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.delayTimeTB, "Delay time between keys")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(140, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 49
        Me.Label4.Text = "Auto Lock"
        '
        'cboLockWaitTime
        '
        Me.cboLockWaitTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLockWaitTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLockWaitTime.FormattingEnabled = True
        Me.cboLockWaitTime.ItemHeight = 13
        Me.cboLockWaitTime.Items.AddRange(New Object() {"None", "1", "3", "5", "10", "15", "20", "25", "30"})
        Me.cboLockWaitTime.Location = New System.Drawing.Point(200, 118)
        Me.cboLockWaitTime.MaxDropDownItems = 36
        Me.cboLockWaitTime.Name = "cboLockWaitTime"
        Me.cboLockWaitTime.Size = New System.Drawing.Size(50, 21)
        Me.cboLockWaitTime.TabIndex = 50
        Me.ToolTip1.SetToolTip(Me.cboLockWaitTime, "Automatic lock time in minutes")
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOK.Location = New System.Drawing.Point(183, 168)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(67, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.ToolTip1.SetToolTip(Me.btnOK, "Update settings and exit")
        '
        'mainOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(272, 213)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboLockWaitTime)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.delayTimeInit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.delayTimeTB)
        Me.Controls.Add(Me.cbQuickKey)
        Me.Controls.Add(Me.chkRun)
        Me.Controls.Add(Me.cbKeyOnly)
        Me.Controls.Add(Me.btnBreakHotKey)
        Me.Controls.Add(Me.lblBreakHotKey)
        Me.Controls.Add(Me.btnStopHotKey)
        Me.Controls.Add(Me.btnStartHotKey)
        Me.Controls.Add(Me.lblStopHotKey)
        Me.Controls.Add(Me.lblStartHotKey)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "mainOptions"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnBreakHotKey As System.Windows.Forms.Button
    Friend WithEvents lblBreakHotKey As System.Windows.Forms.Label
    Friend WithEvents btnStopHotKey As System.Windows.Forms.Button
    Friend WithEvents btnStartHotKey As System.Windows.Forms.Button
    Friend WithEvents lblStopHotKey As System.Windows.Forms.Label
    Friend WithEvents lblStartHotKey As System.Windows.Forms.Label
    Friend WithEvents cbQuickKey As System.Windows.Forms.CheckBox
    Friend WithEvents chkRun As System.Windows.Forms.CheckBox
    Friend WithEvents cbKeyOnly As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents delayTimeInit As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents delayTimeTB As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboLockWaitTime As System.Windows.Forms.ComboBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnOK As System.Windows.Forms.Button
End Class
