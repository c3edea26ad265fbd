Namespace KalendarSpace
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBarvy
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBarvy))
        Me.lblDefault = New System.Windows.Forms.Label
        Me.lblObject = New System.Windows.Forms.Label
        Me.lblMesicDef = New System.Windows.Forms.Label
        Me.lblMesicNew = New System.Windows.Forms.Label
        Me.lblMesic = New System.Windows.Forms.Label
        Me.lblHlava = New System.Windows.Forms.Label
        Me.lblHlavaNew = New System.Windows.Forms.Label
        Me.lblHlavaDef = New System.Windows.Forms.Label
        Me.lblDen = New System.Windows.Forms.Label
        Me.lblDenNew = New System.Windows.Forms.Label
        Me.lblDenDef = New System.Windows.Forms.Label
        Me.lblNazev = New System.Windows.Forms.Label
        Me.lblNazevNew = New System.Windows.Forms.Label
        Me.lblNazevDef = New System.Windows.Forms.Label
        Me.lblNaroz = New System.Windows.Forms.Label
        Me.lblNarozNew = New System.Windows.Forms.Label
        Me.lblNarozDef = New System.Windows.Forms.Label
        Me.lblJmenin = New System.Windows.Forms.Label
        Me.lblJmeninNew = New System.Windows.Forms.Label
        Me.lblJmeninDef = New System.Windows.Forms.Label
        Me.lblPoznam = New System.Windows.Forms.Label
        Me.lblPoznamNew = New System.Windows.Forms.Label
        Me.lblPoznamDef = New System.Windows.Forms.Label
        Me.lblSvatky = New System.Windows.Forms.Label
        Me.lblSvatkyNew = New System.Windows.Forms.Label
        Me.lblSvatkyDef = New System.Windows.Forms.Label
        Me.tip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblPozadi = New System.Windows.Forms.Label
        Me.lblPozadiNew = New System.Windows.Forms.Label
        Me.lblPozadiDef = New System.Windows.Forms.Label
        Me.tsBarvy = New System.Windows.Forms.ToolStrip
        Me.ddbBarvy = New System.Windows.Forms.ToolStripDropDownButton
        Me.miAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.miDel = New System.Windows.Forms.ToolStripMenuItem
        Me.miExport = New System.Windows.Forms.ToolStripMenuItem
        Me.miImport = New System.Windows.Forms.ToolStripMenuItem
        Me.cbxProfil = New System.Windows.Forms.ToolStripComboBox
        Me.btnOK = New System.Windows.Forms.Button
        Me.lblCara = New System.Windows.Forms.Label
        Me.tsBarvy.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDefault
        '
        Me.lblDefault.AutoSize = True
        Me.lblDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDefault.Location = New System.Drawing.Point(9, 40)
        Me.lblDefault.Name = "lblDefault"
        Me.lblDefault.Size = New System.Drawing.Size(44, 13)
        Me.lblDefault.TabIndex = 0
        Me.lblDefault.Text = "Objekt"
        '
        'lblObject
        '
        Me.lblObject.AutoSize = True
        Me.lblObject.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblObject.Location = New System.Drawing.Point(125, 40)
        Me.lblObject.Name = "lblObject"
        Me.lblObject.Size = New System.Drawing.Size(40, 13)
        Me.lblObject.TabIndex = 1
        Me.lblObject.Text = "Barva"
        '
        'lblMesicDef
        '
        Me.lblMesicDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMesicDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMesicDef.Location = New System.Drawing.Point(12, 68)
        Me.lblMesicDef.Name = "lblMesicDef"
        Me.lblMesicDef.Size = New System.Drawing.Size(24, 24)
        Me.lblMesicDef.TabIndex = 3
        '
        'lblMesicNew
        '
        Me.lblMesicNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMesicNew.ForeColor = System.Drawing.Color.Coral
        Me.lblMesicNew.Location = New System.Drawing.Point(128, 68)
        Me.lblMesicNew.Name = "lblMesicNew"
        Me.lblMesicNew.Size = New System.Drawing.Size(95, 24)
        Me.lblMesicNew.TabIndex = 4
        '
        'lblMesic
        '
        Me.lblMesic.Location = New System.Drawing.Point(42, 68)
        Me.lblMesic.Name = "lblMesic"
        Me.lblMesic.Size = New System.Drawing.Size(66, 24)
        Me.lblMesic.TabIndex = 5
        Me.lblMesic.Text = "Měsíc, Rok"
        Me.lblMesic.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHlava
        '
        Me.lblHlava.Location = New System.Drawing.Point(42, 102)
        Me.lblHlava.Name = "lblHlava"
        Me.lblHlava.Size = New System.Drawing.Size(66, 24)
        Me.lblHlava.TabIndex = 8
        Me.lblHlava.Text = "Hlavička"
        Me.lblHlava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHlavaNew
        '
        Me.lblHlavaNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHlavaNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHlavaNew.Location = New System.Drawing.Point(128, 102)
        Me.lblHlavaNew.Name = "lblHlavaNew"
        Me.lblHlavaNew.Size = New System.Drawing.Size(95, 24)
        Me.lblHlavaNew.TabIndex = 7
        '
        'lblHlavaDef
        '
        Me.lblHlavaDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblHlavaDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHlavaDef.Location = New System.Drawing.Point(12, 102)
        Me.lblHlavaDef.Name = "lblHlavaDef"
        Me.lblHlavaDef.Size = New System.Drawing.Size(24, 24)
        Me.lblHlavaDef.TabIndex = 6
        '
        'lblDen
        '
        Me.lblDen.Location = New System.Drawing.Point(42, 135)
        Me.lblDen.Name = "lblDen"
        Me.lblDen.Size = New System.Drawing.Size(66, 24)
        Me.lblDen.TabIndex = 11
        Me.lblDen.Text = "Den"
        Me.lblDen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDenNew
        '
        Me.lblDenNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenNew.ForeColor = System.Drawing.Color.Gray
        Me.lblDenNew.Location = New System.Drawing.Point(128, 135)
        Me.lblDenNew.Name = "lblDenNew"
        Me.lblDenNew.Size = New System.Drawing.Size(95, 24)
        Me.lblDenNew.TabIndex = 10
        '
        'lblDenDef
        '
        Me.lblDenDef.BackColor = System.Drawing.Color.Gray
        Me.lblDenDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDenDef.Location = New System.Drawing.Point(12, 135)
        Me.lblDenDef.Name = "lblDenDef"
        Me.lblDenDef.Size = New System.Drawing.Size(24, 24)
        Me.lblDenDef.TabIndex = 9
        '
        'lblNazev
        '
        Me.lblNazev.Location = New System.Drawing.Point(42, 170)
        Me.lblNazev.Name = "lblNazev"
        Me.lblNazev.Size = New System.Drawing.Size(66, 24)
        Me.lblNazev.TabIndex = 14
        Me.lblNazev.Text = "Název dne"
        Me.lblNazev.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNazevNew
        '
        Me.lblNazevNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNazevNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNazevNew.Location = New System.Drawing.Point(128, 170)
        Me.lblNazevNew.Name = "lblNazevNew"
        Me.lblNazevNew.Size = New System.Drawing.Size(95, 24)
        Me.lblNazevNew.TabIndex = 13
        '
        'lblNazevDef
        '
        Me.lblNazevDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblNazevDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNazevDef.Location = New System.Drawing.Point(12, 170)
        Me.lblNazevDef.Name = "lblNazevDef"
        Me.lblNazevDef.Size = New System.Drawing.Size(24, 24)
        Me.lblNazevDef.TabIndex = 12
        '
        'lblNaroz
        '
        Me.lblNaroz.Location = New System.Drawing.Point(42, 203)
        Me.lblNaroz.Name = "lblNaroz"
        Me.lblNaroz.Size = New System.Drawing.Size(66, 24)
        Me.lblNaroz.TabIndex = 17
        Me.lblNaroz.Text = "Narozeniny"
        Me.lblNaroz.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNarozNew
        '
        Me.lblNarozNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNarozNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNarozNew.Location = New System.Drawing.Point(128, 203)
        Me.lblNarozNew.Name = "lblNarozNew"
        Me.lblNarozNew.Size = New System.Drawing.Size(95, 24)
        Me.lblNarozNew.TabIndex = 16
        '
        'lblNarozDef
        '
        Me.lblNarozDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblNarozDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNarozDef.Location = New System.Drawing.Point(12, 203)
        Me.lblNarozDef.Name = "lblNarozDef"
        Me.lblNarozDef.Size = New System.Drawing.Size(24, 24)
        Me.lblNarozDef.TabIndex = 15
        '
        'lblJmenin
        '
        Me.lblJmenin.Location = New System.Drawing.Point(42, 237)
        Me.lblJmenin.Name = "lblJmenin"
        Me.lblJmenin.Size = New System.Drawing.Size(66, 24)
        Me.lblJmenin.TabIndex = 20
        Me.lblJmenin.Text = "Jmeniny"
        Me.lblJmenin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJmeninNew
        '
        Me.lblJmeninNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJmeninNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblJmeninNew.Location = New System.Drawing.Point(128, 237)
        Me.lblJmeninNew.Name = "lblJmeninNew"
        Me.lblJmeninNew.Size = New System.Drawing.Size(95, 24)
        Me.lblJmeninNew.TabIndex = 19
        '
        'lblJmeninDef
        '
        Me.lblJmeninDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblJmeninDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblJmeninDef.Location = New System.Drawing.Point(12, 237)
        Me.lblJmeninDef.Name = "lblJmeninDef"
        Me.lblJmeninDef.Size = New System.Drawing.Size(24, 24)
        Me.lblJmeninDef.TabIndex = 18
        '
        'lblPoznam
        '
        Me.lblPoznam.Location = New System.Drawing.Point(42, 270)
        Me.lblPoznam.Name = "lblPoznam"
        Me.lblPoznam.Size = New System.Drawing.Size(66, 24)
        Me.lblPoznam.TabIndex = 23
        Me.lblPoznam.Text = "Poznámky"
        Me.lblPoznam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPoznamNew
        '
        Me.lblPoznamNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPoznamNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPoznamNew.Location = New System.Drawing.Point(128, 270)
        Me.lblPoznamNew.Name = "lblPoznamNew"
        Me.lblPoznamNew.Size = New System.Drawing.Size(95, 24)
        Me.lblPoznamNew.TabIndex = 22
        '
        'lblPoznamDef
        '
        Me.lblPoznamDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblPoznamDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPoznamDef.Location = New System.Drawing.Point(12, 270)
        Me.lblPoznamDef.Name = "lblPoznamDef"
        Me.lblPoznamDef.Size = New System.Drawing.Size(24, 24)
        Me.lblPoznamDef.TabIndex = 21
        '
        'lblSvatky
        '
        Me.lblSvatky.Location = New System.Drawing.Point(42, 304)
        Me.lblSvatky.Name = "lblSvatky"
        Me.lblSvatky.Size = New System.Drawing.Size(66, 24)
        Me.lblSvatky.TabIndex = 26
        Me.lblSvatky.Text = "Svátky"
        Me.lblSvatky.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSvatkyNew
        '
        Me.lblSvatkyNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSvatkyNew.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSvatkyNew.Location = New System.Drawing.Point(128, 304)
        Me.lblSvatkyNew.Name = "lblSvatkyNew"
        Me.lblSvatkyNew.Size = New System.Drawing.Size(95, 24)
        Me.lblSvatkyNew.TabIndex = 25
        '
        'lblSvatkyDef
        '
        Me.lblSvatkyDef.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.lblSvatkyDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSvatkyDef.Location = New System.Drawing.Point(12, 304)
        Me.lblSvatkyDef.Name = "lblSvatkyDef"
        Me.lblSvatkyDef.Size = New System.Drawing.Size(24, 24)
        Me.lblSvatkyDef.TabIndex = 24
        '
        'tip
        '
        Me.tip.IsBalloon = True
        Me.tip.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tip.ToolTipTitle = "tip"
        '
        'lblPozadi
        '
        Me.lblPozadi.Location = New System.Drawing.Point(42, 337)
        Me.lblPozadi.Name = "lblPozadi"
        Me.lblPozadi.Size = New System.Drawing.Size(66, 24)
        Me.lblPozadi.TabIndex = 33
        Me.lblPozadi.Text = "Pozadí"
        Me.lblPozadi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPozadiNew
        '
        Me.lblPozadiNew.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPozadiNew.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblPozadiNew.Location = New System.Drawing.Point(128, 337)
        Me.lblPozadiNew.Name = "lblPozadiNew"
        Me.lblPozadiNew.Size = New System.Drawing.Size(95, 24)
        Me.lblPozadiNew.TabIndex = 32
        '
        'lblPozadiDef
        '
        Me.lblPozadiDef.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPozadiDef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPozadiDef.Location = New System.Drawing.Point(12, 337)
        Me.lblPozadiDef.Name = "lblPozadiDef"
        Me.lblPozadiDef.Size = New System.Drawing.Size(24, 24)
        Me.lblPozadiDef.TabIndex = 31
        '
        'tsBarvy
        '
        Me.tsBarvy.AllowItemReorder = True
        Me.tsBarvy.AllowMerge = False
        Me.tsBarvy.CanOverflow = False
        Me.tsBarvy.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsBarvy.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ddbBarvy, Me.cbxProfil})
        Me.tsBarvy.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.tsBarvy.Location = New System.Drawing.Point(0, 0)
        Me.tsBarvy.Name = "tsBarvy"
        Me.tsBarvy.ShowItemToolTips = False
        Me.tsBarvy.Size = New System.Drawing.Size(236, 25)
        Me.tsBarvy.TabIndex = 0
        Me.tsBarvy.Text = "ToolStrip1"
        '
        'ddbBarvy
        '
        Me.ddbBarvy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.ddbBarvy.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ddbBarvy.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAdd, Me.miDel, Me.miExport, Me.miImport})
        Me.ddbBarvy.Image = CType(resources.GetObject("ddbBarvy.Image"), System.Drawing.Image)
        Me.ddbBarvy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ddbBarvy.Margin = New System.Windows.Forms.Padding(10, 1, 0, 2)
        Me.ddbBarvy.Name = "ddbBarvy"
        Me.ddbBarvy.Size = New System.Drawing.Size(80, 22)
        Me.ddbBarvy.Text = "Profil barev"
        '
        'miAdd
        '
        Me.miAdd.Name = "miAdd"
        Me.miAdd.Size = New System.Drawing.Size(152, 22)
        Me.miAdd.Text = "Přidat"
        '
        'miDel
        '
        Me.miDel.Name = "miDel"
        Me.miDel.Size = New System.Drawing.Size(152, 22)
        Me.miDel.Text = "Smazat"
        '
        'miExport
        '
        Me.miExport.Name = "miExport"
        Me.miExport.Size = New System.Drawing.Size(152, 22)
        Me.miExport.Text = "Exportovat"
        '
        'miImport
        '
        Me.miImport.Name = "miImport"
        Me.miImport.Size = New System.Drawing.Size(152, 22)
        Me.miImport.Text = "Importovat"
        '
        'cbxProfil
        '
        Me.cbxProfil.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxProfil.Margin = New System.Windows.Forms.Padding(10, 0, 1, 0)
        Me.cbxProfil.MaxLength = 50
        Me.cbxProfil.Name = "cbxProfil"
        Me.cbxProfil.Size = New System.Drawing.Size(121, 25)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(81, 379)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 37
        Me.btnOK.Text = "Aplikovat"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblCara
        '
        Me.lblCara.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblCara.Location = New System.Drawing.Point(12, 375)
        Me.lblCara.Name = "lblCara"
        Me.lblCara.Size = New System.Drawing.Size(211, 1)
        Me.lblCara.TabIndex = 38
        '
        'frmBarvy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(236, 407)
        Me.Controls.Add(Me.lblCara)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.tsBarvy)
        Me.Controls.Add(Me.lblPozadi)
        Me.Controls.Add(Me.lblPozadiNew)
        Me.Controls.Add(Me.lblPozadiDef)
        Me.Controls.Add(Me.lblSvatky)
        Me.Controls.Add(Me.lblSvatkyNew)
        Me.Controls.Add(Me.lblSvatkyDef)
        Me.Controls.Add(Me.lblPoznam)
        Me.Controls.Add(Me.lblPoznamNew)
        Me.Controls.Add(Me.lblPoznamDef)
        Me.Controls.Add(Me.lblJmenin)
        Me.Controls.Add(Me.lblJmeninNew)
        Me.Controls.Add(Me.lblJmeninDef)
        Me.Controls.Add(Me.lblNaroz)
        Me.Controls.Add(Me.lblNarozNew)
        Me.Controls.Add(Me.lblNarozDef)
        Me.Controls.Add(Me.lblNazev)
        Me.Controls.Add(Me.lblNazevNew)
        Me.Controls.Add(Me.lblNazevDef)
        Me.Controls.Add(Me.lblDen)
        Me.Controls.Add(Me.lblDenNew)
        Me.Controls.Add(Me.lblDenDef)
        Me.Controls.Add(Me.lblHlava)
        Me.Controls.Add(Me.lblHlavaNew)
        Me.Controls.Add(Me.lblHlavaDef)
        Me.Controls.Add(Me.lblMesic)
        Me.Controls.Add(Me.lblMesicNew)
        Me.Controls.Add(Me.lblMesicDef)
        Me.Controls.Add(Me.lblObject)
        Me.Controls.Add(Me.lblDefault)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBarvy"
        Me.ShowInTaskbar = False
        Me.Text = "Barvy"
        Me.tsBarvy.ResumeLayout(False)
        Me.tsBarvy.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDefault As System.Windows.Forms.Label
    Friend WithEvents lblObject As System.Windows.Forms.Label
    Friend WithEvents lblMesicDef As System.Windows.Forms.Label
    Friend WithEvents lblMesicNew As System.Windows.Forms.Label
    Friend WithEvents lblMesic As System.Windows.Forms.Label
    Friend WithEvents lblHlava As System.Windows.Forms.Label
    Friend WithEvents lblHlavaNew As System.Windows.Forms.Label
    Friend WithEvents lblHlavaDef As System.Windows.Forms.Label
    Friend WithEvents lblDen As System.Windows.Forms.Label
    Friend WithEvents lblDenNew As System.Windows.Forms.Label
    Friend WithEvents lblDenDef As System.Windows.Forms.Label
    Friend WithEvents lblNazev As System.Windows.Forms.Label
    Friend WithEvents lblNazevNew As System.Windows.Forms.Label
    Friend WithEvents lblNazevDef As System.Windows.Forms.Label
    Friend WithEvents lblNaroz As System.Windows.Forms.Label
    Friend WithEvents lblNarozNew As System.Windows.Forms.Label
    Friend WithEvents lblNarozDef As System.Windows.Forms.Label
    Friend WithEvents lblJmenin As System.Windows.Forms.Label
    Friend WithEvents lblJmeninNew As System.Windows.Forms.Label
    Friend WithEvents lblJmeninDef As System.Windows.Forms.Label
    Friend WithEvents lblPoznam As System.Windows.Forms.Label
    Friend WithEvents lblPoznamNew As System.Windows.Forms.Label
    Friend WithEvents lblPoznamDef As System.Windows.Forms.Label
    Friend WithEvents lblSvatky As System.Windows.Forms.Label
    Friend WithEvents lblSvatkyNew As System.Windows.Forms.Label
    Friend WithEvents lblSvatkyDef As System.Windows.Forms.Label
    Friend WithEvents tip As System.Windows.Forms.ToolTip
    Friend WithEvents lblPozadi As System.Windows.Forms.Label
    Friend WithEvents lblPozadiNew As System.Windows.Forms.Label
    Friend WithEvents lblPozadiDef As System.Windows.Forms.Label
    Friend WithEvents tsBarvy As System.Windows.Forms.ToolStrip
    Friend WithEvents ddbBarvy As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents miAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cbxProfil As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents lblCara As System.Windows.Forms.Label
End Class
End Namespace
