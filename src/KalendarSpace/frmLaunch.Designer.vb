Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLaunch
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents gbxLaunch As System.Windows.Forms.GroupBox
    Friend WithEvents rbnTime As System.Windows.Forms.RadioButton
    Friend WithEvents rbnEver As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nudSec As System.Windows.Forms.NumericUpDown
    Friend WithEvents rbnNever As System.Windows.Forms.RadioButton
    Friend WithEvents rbnOnce As System.Windows.Forms.RadioButton
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnZrusit As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLaunch))
        Me.gbxLaunch = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.nudSec = New System.Windows.Forms.NumericUpDown
        Me.rbnNever = New System.Windows.Forms.RadioButton
        Me.rbnOnce = New System.Windows.Forms.RadioButton
        Me.rbnTime = New System.Windows.Forms.RadioButton
        Me.rbnEver = New System.Windows.Forms.RadioButton
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnZrusit = New System.Windows.Forms.Button
        Me.gbxLaunch.SuspendLayout()
        CType(Me.nudSec, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbxLaunch
        '
        Me.gbxLaunch.Controls.Add(Me.Label1)
        Me.gbxLaunch.Controls.Add(Me.nudSec)
        Me.gbxLaunch.Controls.Add(Me.rbnNever)
        Me.gbxLaunch.Controls.Add(Me.rbnOnce)
        Me.gbxLaunch.Controls.Add(Me.rbnTime)
        Me.gbxLaunch.Controls.Add(Me.rbnEver)
        Me.gbxLaunch.Location = New System.Drawing.Point(12, 12)
        Me.gbxLaunch.Name = "gbxLaunch"
        Me.gbxLaunch.Size = New System.Drawing.Size(248, 115)
        Me.gbxLaunch.TabIndex = 0
        Me.gbxLaunch.TabStop = False
        Me.gbxLaunch.Text = "Spustit Kalendář s Windows:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(208, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "vteřin"
        '
        'nudSec
        '
        Me.nudSec.Enabled = False
        Me.nudSec.Increment = New Decimal(New Integer() {2, 0, 0, 0})
        Me.nudSec.Location = New System.Drawing.Point(160, 65)
        Me.nudSec.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.nudSec.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.nudSec.Name = "nudSec"
        Me.nudSec.Size = New System.Drawing.Size(42, 20)
        Me.nudSec.TabIndex = 4
        Me.nudSec.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'rbnNever
        '
        Me.rbnNever.AutoSize = True
        Me.rbnNever.Location = New System.Drawing.Point(16, 88)
        Me.rbnNever.Name = "rbnNever"
        Me.rbnNever.Size = New System.Drawing.Size(69, 17)
        Me.rbnNever.TabIndex = 3
        Me.rbnNever.TabStop = True
        Me.rbnNever.Text = "Nespustit"
        Me.rbnNever.UseVisualStyleBackColor = True
        '
        'rbnOnce
        '
        Me.rbnOnce.AutoSize = True
        Me.rbnOnce.Location = New System.Drawing.Point(16, 42)
        Me.rbnOnce.Name = "rbnOnce"
        Me.rbnOnce.Size = New System.Drawing.Size(93, 17)
        Me.rbnOnce.TabIndex = 2
        Me.rbnOnce.TabStop = True
        Me.rbnOnce.Text = "Jednou denně"
        Me.rbnOnce.UseVisualStyleBackColor = True
        '
        'rbnTime
        '
        Me.rbnTime.AutoSize = True
        Me.rbnTime.Location = New System.Drawing.Point(16, 65)
        Me.rbnTime.Name = "rbnTime"
        Me.rbnTime.Size = New System.Drawing.Size(138, 17)
        Me.rbnTime.TabIndex = 1
        Me.rbnTime.TabStop = True
        Me.rbnTime.Text = "Jednou denně na dobu:"
        Me.rbnTime.UseVisualStyleBackColor = True
        '
        'rbnEver
        '
        Me.rbnEver.AutoSize = True
        Me.rbnEver.Location = New System.Drawing.Point(16, 19)
        Me.rbnEver.Name = "rbnEver"
        Me.rbnEver.Size = New System.Drawing.Size(67, 17)
        Me.rbnEver.TabIndex = 0
        Me.rbnEver.TabStop = True
        Me.rbnEver.Text = "Pokaždé"
        Me.rbnEver.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(186, 133)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnZrusit
        '
        Me.btnZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnZrusit.Location = New System.Drawing.Point(105, 133)
        Me.btnZrusit.Name = "btnZrusit"
        Me.btnZrusit.Size = New System.Drawing.Size(75, 23)
        Me.btnZrusit.TabIndex = 2
        Me.btnZrusit.Text = "Zrušit"
        Me.btnZrusit.UseVisualStyleBackColor = True
        '
        'frmLaunch
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.CancelButton = Me.btnZrusit
        Me.ClientSize = New System.Drawing.Size(273, 164)
        Me.Controls.Add(Me.btnZrusit)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.gbxLaunch)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLaunch"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Spouštění s Windows"
        Me.gbxLaunch.ResumeLayout(False)
        Me.gbxLaunch.PerformLayout()
        CType(Me.nudSec, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
End Namespace
