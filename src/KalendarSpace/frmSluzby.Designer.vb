Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmSluzby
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
    Public WithEvents picV As System.Windows.Forms.PictureBox
    Public WithEvents cmdZrusit As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents txtNext As System.Windows.Forms.TextBox
    Public WithEvents txtFirst As System.Windows.Forms.TextBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblDen As System.Windows.Forms.Label
    Public WithEvents picB As System.Windows.Forms.PictureBox
    Public WithEvents Label2 As System.Windows.Forms.Label
#End Region 
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSluzby))
        Me.picV = New System.Windows.Forms.PictureBox
        Me.cmdZrusit = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtNext = New System.Windows.Forms.TextBox
        Me.txtFirst = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDen = New System.Windows.Forms.Label
        Me.picB = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.picV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picV
        '
        Me.picV.BackColor = System.Drawing.Color.White
        Me.picV.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picV.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picV.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picV.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picV.Location = New System.Drawing.Point(182, 111)
        Me.picV.Name = "picV"
        Me.picV.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picV.Size = New System.Drawing.Size(27, 25)
        Me.picV.TabIndex = 59
        Me.picV.TabStop = False
        '
        'cmdZrusit
        '
        Me.cmdZrusit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdZrusit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdZrusit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdZrusit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdZrusit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdZrusit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdZrusit.Location = New System.Drawing.Point(16, 159)
        Me.cmdZrusit.Name = "cmdZrusit"
        Me.cmdZrusit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdZrusit.Size = New System.Drawing.Size(89, 24)
        Me.cmdZrusit.TabIndex = 57
        Me.cmdZrusit.Text = "&Zrušit"
        Me.cmdZrusit.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOK.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(120, 159)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(89, 24)
        Me.cmdOK.TabIndex = 56
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtNext
        '
        Me.txtNext.AcceptsReturn = True
        Me.txtNext.BackColor = System.Drawing.SystemColors.Window
        Me.txtNext.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNext.Font = New System.Drawing.Font("Times New Roman", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtNext.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNext.Location = New System.Drawing.Point(184, 63)
        Me.txtNext.MaxLength = 2
        Me.txtNext.Name = "txtNext"
        Me.txtNext.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNext.Size = New System.Drawing.Size(25, 28)
        Me.txtNext.TabIndex = 54
        '
        'txtFirst
        '
        Me.txtFirst.AcceptsReturn = True
        Me.txtFirst.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirst.Font = New System.Drawing.Font("Times New Roman", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtFirst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirst.Location = New System.Drawing.Point(184, 15)
        Me.txtFirst.MaxLength = 2
        Me.txtFirst.Name = "txtFirst"
        Me.txtFirst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirst.Size = New System.Drawing.Size(25, 28)
        Me.txtFirst.TabIndex = 53
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(13, 57)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(165, 40)
        Me.Label1.TabIndex = 55
        Me.Label1.Text = "zadejte po kolika dnech se služba znovu opakuje"
        '
        'lblDen
        '
        Me.lblDen.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblDen.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDen.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDen.Location = New System.Drawing.Point(13, 9)
        Me.lblDen.Name = "lblDen"
        Me.lblDen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDen.Size = New System.Drawing.Size(165, 40)
        Me.lblDen.TabIndex = 52
        Me.lblDen.Text = "zadejte první den služby v prním měsíci tento rok"
        '
        'picB
        '
        Me.picB.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picB.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picB.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picB.Font = New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picB.Image = CType(resources.GetObject("picB.Image"), System.Drawing.Image)
        Me.picB.Location = New System.Drawing.Point(168, 111)
        Me.picB.Name = "picB"
        Me.picB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picB.Size = New System.Drawing.Size(27, 25)
        Me.picB.TabIndex = 60
        Me.picB.TabStop = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(13, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(149, 40)
        Me.Label2.TabIndex = 58
        Me.Label2.Text = "vyberte upozorňující obrázek pro tyto dny"
        '
        'frmSluzby
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.CancelButton = Me.cmdZrusit
        Me.ClientSize = New System.Drawing.Size(224, 190)
        Me.Controls.Add(Me.picV)
        Me.Controls.Add(Me.cmdZrusit)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtNext)
        Me.Controls.Add(Me.txtFirst)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDen)
        Me.Controls.Add(Me.picB)
        Me.Controls.Add(Me.Label2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSluzby"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Nastavení služby"
        CType(Me.picV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
