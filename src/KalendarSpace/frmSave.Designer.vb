Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSave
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSave))
        Me.Label1 = New System.Windows.Forms.Label
        Me.ckbLocal = New System.Windows.Forms.CheckBox
        Me.ckbNetwork = New System.Windows.Forms.CheckBox
        Me.txtLocal = New System.Windows.Forms.TextBox
        Me.txtNetwork = New System.Windows.Forms.TextBox
        Me.txtFTP = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtUser = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbxType = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.mtbPass = New System.Windows.Forms.MaskedTextBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnApply = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.nudPort = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(13, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(251, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Ukládat databázi narozenin a upomínek na"
        '
        'ckbLocal
        '
        Me.ckbLocal.AutoSize = True
        Me.ckbLocal.Location = New System.Drawing.Point(12, 40)
        Me.ckbLocal.Name = "ckbLocal"
        Me.ckbLocal.Size = New System.Drawing.Size(84, 17)
        Me.ckbLocal.TabIndex = 2
        Me.ckbLocal.Text = "Lokální disk"
        Me.ToolTip1.SetToolTip(Me.ckbLocal, "Doporučeno ponechat zaškrtnuté pro práci bez připojení.")
        Me.ckbLocal.UseVisualStyleBackColor = True
        '
        'ckbNetwork
        '
        Me.ckbNetwork.AutoSize = True
        Me.ckbNetwork.Checked = True
        Me.ckbNetwork.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbNetwork.Location = New System.Drawing.Point(12, 103)
        Me.ckbNetwork.Name = "ckbNetwork"
        Me.ckbNetwork.Size = New System.Drawing.Size(80, 17)
        Me.ckbNetwork.TabIndex = 4
        Me.ckbNetwork.Text = "Síťový disk"
        Me.ToolTip1.SetToolTip(Me.ckbNetwork, "Pokud je lokální disk zaškrtnut, synchronizuje se se síťovým diskem.")
        Me.ckbNetwork.UseVisualStyleBackColor = True
        '
        'txtLocal
        '
        Me.txtLocal.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtLocal.Location = New System.Drawing.Point(26, 63)
        Me.txtLocal.Name = "txtLocal"
        Me.txtLocal.ReadOnly = True
        Me.txtLocal.Size = New System.Drawing.Size(238, 20)
        Me.txtLocal.TabIndex = 3
        '
        'txtNetwork
        '
        Me.txtNetwork.Location = New System.Drawing.Point(26, 126)
        Me.txtNetwork.Name = "txtNetwork"
        Me.txtNetwork.Size = New System.Drawing.Size(238, 20)
        Me.txtNetwork.TabIndex = 5
        '
        'txtFTP
        '
        Me.txtFTP.Location = New System.Drawing.Point(26, 165)
        Me.txtFTP.Name = "txtFTP"
        Me.txtFTP.Size = New System.Drawing.Size(117, 20)
        Me.txtFTP.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(59, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "FTP server"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(146, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(93, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Uživatelské jméno"
        '
        'txtUser
        '
        Me.txtUser.Location = New System.Drawing.Point(149, 165)
        Me.txtUser.Name = "txtUser"
        Me.txtUser.Size = New System.Drawing.Size(115, 20)
        Me.txtUser.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(149, 189)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Heslo"
        '
        'cbxType
        '
        Me.cbxType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxType.FormattingEnabled = True
        Me.cbxType.Items.AddRange(New Object() {"pasivní", "aktivní"})
        Me.cbxType.Location = New System.Drawing.Point(26, 204)
        Me.cbxType.Name = "cbxType"
        Me.cbxType.Size = New System.Drawing.Size(70, 21)
        Me.cbxType.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.cbxType, "Aktivní spojení je rychlejší, ale vyžaduje povolení firewallu.")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(23, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Typ spojení"
        '
        'mtbPass
        '
        Me.mtbPass.Location = New System.Drawing.Point(150, 205)
        Me.mtbPass.Name = "mtbPass"
        Me.mtbPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.mtbPass.Size = New System.Drawing.Size(113, 20)
        Me.mtbPass.TabIndex = 14
        Me.ToolTip1.SetToolTip(Me.mtbPass, "Heslo k FTP účtu poslouží i jako část hesla k zašifrování databáze na serveru.")
        Me.ToolTip1.IsBalloon = True
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnClose.Location = New System.Drawing.Point(150, 252)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnClose.Size = New System.Drawing.Size(89, 24)
        Me.btnClose.TabIndex = 17
        Me.btnClose.Text = "Zavřít"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnApply
        '
        Me.btnApply.BackColor = System.Drawing.SystemColors.Control
        Me.btnApply.Cursor = System.Windows.Forms.Cursors.Default
        Me.btnApply.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btnApply.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnApply.Location = New System.Drawing.Point(54, 252)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.btnApply.Size = New System.Drawing.Size(89, 24)
        Me.btnApply.TabIndex = 16
        Me.btnApply.Text = "Nastavit"
        Me.btnApply.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(26, 239)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(238, 1)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Label6"
        '
        'nudPort
        '
        Me.nudPort.Location = New System.Drawing.Point(104, 204)
        Me.nudPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudPort.Name = "nudPort"
        Me.nudPort.Size = New System.Drawing.Size(39, 20)
        Me.nudPort.TabIndex = 13
        Me.nudPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.nudPort.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(101, 188)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 13)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Port"
        '
        'frmSave
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Thistle
        Me.ClientSize = New System.Drawing.Size(292, 283)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.nudPort)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.mtbPass)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cbxType)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtUser)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtFTP)
        Me.Controls.Add(Me.txtNetwork)
        Me.Controls.Add(Me.txtLocal)
        Me.Controls.Add(Me.ckbNetwork)
        Me.Controls.Add(Me.ckbLocal)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSave"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ukládání"
        CType(Me.nudPort, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ckbLocal As System.Windows.Forms.CheckBox
    Friend WithEvents ckbNetwork As System.Windows.Forms.CheckBox
    Friend WithEvents txtLocal As System.Windows.Forms.TextBox
    Friend WithEvents txtNetwork As System.Windows.Forms.TextBox
    Friend WithEvents txtFTP As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtUser As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbxType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents mtbPass As System.Windows.Forms.MaskedTextBox
    Public WithEvents btnClose As System.Windows.Forms.Button
    Public WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents nudPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
End Namespace
