Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVyrobil
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents llbMail As System.Windows.Forms.LinkLabel
	Friend WithEvents llbVb As System.Windows.Forms.LinkLabel
	Friend WithEvents lblLic As System.Windows.Forms.Label
	Friend WithEvents lblFree As System.Windows.Forms.Label
	Friend WithEvents lblCop As System.Windows.Forms.Label
	Friend WithEvents lblApp As System.Windows.Forms.Label
	Friend WithEvents picLog As System.Windows.Forms.PictureBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVyrobil))
        Me.llbMail = New System.Windows.Forms.LinkLabel()
        Me.llbVb = New System.Windows.Forms.LinkLabel()
        Me.lblLic = New System.Windows.Forms.Label()
        Me.lblFree = New System.Windows.Forms.Label()
        Me.lblCop = New System.Windows.Forms.Label()
        Me.lblApp = New System.Windows.Forms.Label()
        Me.picLog = New System.Windows.Forms.PictureBox()
        CType(Me.picLog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'llbMail
        '
        Me.llbMail.ActiveLinkColor = System.Drawing.Color.MediumVioletRed
        Me.llbMail.AutoSize = True
        Me.llbMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.llbMail.LinkColor = System.Drawing.Color.MediumPurple
        Me.llbMail.Location = New System.Drawing.Point(98, 79)
        Me.llbMail.Name = "llbMail"
        Me.llbMail.Size = New System.Drawing.Size(130, 13)
        Me.llbMail.TabIndex = 22
        Me.llbMail.TabStop = True
        Me.llbMail.Text = "mailto:novak@novasoft.example"
        Me.llbMail.VisitedLinkColor = System.Drawing.Color.MediumSlateBlue
        '
        'llbVb
        '
        Me.llbVb.ActiveLinkColor = System.Drawing.Color.MediumVioletRed
        Me.llbVb.AutoSize = True
        Me.llbVb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.llbVb.LinkColor = System.Drawing.Color.MediumPurple
        Me.llbVb.Location = New System.Drawing.Point(246, 79)
        Me.llbVb.Name = "llbVb"
        Me.llbVb.Size = New System.Drawing.Size(100, 13)
        Me.llbVb.TabIndex = 21
        Me.llbVb.TabStop = True
        Me.llbVb.Text = "http://vb.novasoft.example"
        Me.llbVb.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.llbVb.VisitedLinkColor = System.Drawing.Color.MediumSlateBlue
        '
        'lblLic
        '
        Me.lblLic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.lblLic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblLic.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblLic.Location = New System.Drawing.Point(218, 47)
        Me.lblLic.Name = "lblLic"
        Me.lblLic.Size = New System.Drawing.Size(156, 24)
        Me.lblLic.TabIndex = 20
        Me.lblLic.Text = "čtěte licenční podmínky."
        '
        'lblFree
        '
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblFree.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblFree.Location = New System.Drawing.Point(98, 47)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(176, 24)
        Me.lblFree.TabIndex = 18
        Me.lblFree.Text = "Produkt je freeware, "
        '
        'lblCop
        '
        Me.lblCop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblCop.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblCop.Location = New System.Drawing.Point(98, 23)
        Me.lblCop.Name = "lblCop"
        Me.lblCop.Size = New System.Drawing.Size(288, 24)
        Me.lblCop.TabIndex = 17
        Me.lblCop.Text = "Copyright © 2003-2006 by Jan Novák. "
        '
        'lblApp
        '
        Me.lblApp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblApp.ForeColor = System.Drawing.Color.MediumSlateBlue
        Me.lblApp.Location = New System.Drawing.Point(98, 7)
        Me.lblApp.Name = "lblApp"
        Me.lblApp.Size = New System.Drawing.Size(296, 24)
        Me.lblApp.TabIndex = 16
        Me.lblApp.Text = "Novasoft   Kalendář   Version 3.0.1"
        '
        'picLog
        '
        Me.picLog.Image = CType(resources.GetObject("picLog.Image"), System.Drawing.Image)
        Me.picLog.Location = New System.Drawing.Point(10, 15)
        Me.picLog.Name = "picLog"
        Me.picLog.Size = New System.Drawing.Size(80, 80)
        Me.picLog.TabIndex = 19
        Me.picLog.TabStop = False
        '
        'frmVyrobil
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(383, 104)
        Me.Controls.Add(Me.llbMail)
        Me.Controls.Add(Me.llbVb)
        Me.Controls.Add(Me.lblLic)
        Me.Controls.Add(Me.lblFree)
        Me.Controls.Add(Me.lblCop)
        Me.Controls.Add(Me.lblApp)
        Me.Controls.Add(Me.picLog)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.KeyPreview = True
        Me.Name = "frmVyrobil"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "O programu"
        CType(Me.picLog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region 
End Class
End Namespace
