Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSynch
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents lvwSynch As System.Windows.Forms.ListView
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents chdID As System.Windows.Forms.ColumnHeader
	Friend WithEvents chdZaznam As System.Windows.Forms.ColumnHeader
	Friend WithEvents btnAll As System.Windows.Forms.Button
	Friend WithEvents btnNone As System.Windows.Forms.Button
	Friend WithEvents btnApply As System.Windows.Forms.Button
    Friend WithEvents chdZmena As System.Windows.Forms.ColumnHeader
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lvwSynch = New System.Windows.Forms.ListView()
        Me.chdID = New System.Windows.Forms.ColumnHeader()
        Me.chdZaznam = New System.Windows.Forms.ColumnHeader()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.btnNone = New System.Windows.Forms.Button()
        Me.btnApply = New System.Windows.Forms.Button()
        Me.chdZmena = New System.Windows.Forms.ColumnHeader()
        Me.SuspendLayout()
        '
        'lvwSynch
        '
        Me.lvwSynch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwSynch.BackColor = System.Drawing.Color.MistyRose
        Me.lvwSynch.CheckBoxes = True
        Me.lvwSynch.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chdID, Me.chdZaznam, Me.chdZmena})
        Me.lvwSynch.Location = New System.Drawing.Point(12, 25)
        Me.lvwSynch.Name = "lvwSynch"
        Me.lvwSynch.Size = New System.Drawing.Size(447, 260)
        Me.lvwSynch.TabIndex = 0
        Me.lvwSynch.UseCompatibleStateImageBehavior = False
        Me.lvwSynch.View = System.Windows.Forms.View.Details
        '
        'chdID
        '
        Me.chdID.Text = "ID"
        Me.chdID.Width = 120
        '
        'chdZaznam
        '
        Me.chdZaznam.Text = "Záznam"
        Me.chdZaznam.Width = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(316, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Vyberte záznamy, které budou ovlivněny z důvodu synchronizace"
        '
        'btnAll
        '
        Me.btnAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnAll.Location = New System.Drawing.Point(12, 291)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(54, 23)
        Me.btnAll.TabIndex = 2
        Me.btnAll.Text = "Vše"
        Me.btnAll.UseVisualStyleBackColor = True
        '
        'btnNone
        '
        Me.btnNone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNone.Location = New System.Drawing.Point(72, 291)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.Size = New System.Drawing.Size(54, 23)
        Me.btnNone.TabIndex = 3
        Me.btnNone.Text = "Nic"
        Me.btnNone.UseVisualStyleBackColor = True
        '
        'btnApply
        '
        Me.btnApply.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnApply.Location = New System.Drawing.Point(353, 291)
        Me.btnApply.Name = "btnApply"
        Me.btnApply.Size = New System.Drawing.Size(106, 23)
        Me.btnApply.TabIndex = 4
        Me.btnApply.Text = "Synchronizovat"
        Me.btnApply.UseVisualStyleBackColor = True
        '
        'chdZmena
        '
        Me.chdZmena.Text = "Nový záznam"
        Me.chdZmena.Width = 150
        '
        'frmSynch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.IndianRed
        Me.ClientSize = New System.Drawing.Size(476, 323)
        Me.Controls.Add(Me.btnApply)
        Me.Controls.Add(Me.btnNone)
        Me.Controls.Add(Me.btnAll)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lvwSynch)
        Me.Name = "frmSynch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Synchronizace"
        Me.ResumeLayout(False)
        Me.PerformLayout()

	End Sub
#End Region
End Class
End Namespace
