Namespace KalendarSpace
Partial Class frmKalendar
    Inherits System.Windows.Forms.Form

    'Poznámka: následující procedura je vyžadována návrhářem formulářů.
    'Může být upravována pomocí návrháře formulářů.  
    'Neupravovávejte ji pomocí editoru zdrojového kódu.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmKalendar))
        Me.lblTyden = New System.Windows.Forms.Label
        Me.lblRok = New System.Windows.Forms.Label
        Me.lblHlavniNadpis = New System.Windows.Forms.Label
        Me.lblUpominkyNadpis = New System.Windows.Forms.Label
        Me.lblNarozeninyNadpis = New System.Windows.Forms.Label
        Me.lblDenNadpis = New System.Windows.Forms.Label
        Me._txtPoznamky_7 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_6 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_5 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_4 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_3 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_2 = New System.Windows.Forms.TextBox
        Me._txtPoznamky_1 = New System.Windows.Forms.TextBox
        Me._lblDnyvTydnu_1 = New System.Windows.Forms.Label
        Me._lblSvatky_7 = New System.Windows.Forms.Label
        Me._lblSvatky_6 = New System.Windows.Forms.Label
        Me._lblSvatky_5 = New System.Windows.Forms.Label
        Me._lblSvatky_4 = New System.Windows.Forms.Label
        Me._lblSvatky_3 = New System.Windows.Forms.Label
        Me._lblSvatky_2 = New System.Windows.Forms.Label
        Me._lblSvatky_1 = New System.Windows.Forms.Label
        Me._lblNarozeniny_7 = New System.Windows.Forms.Label
        Me._lblNarozeniny_6 = New System.Windows.Forms.Label
        Me._lblNarozeniny_5 = New System.Windows.Forms.Label
        Me._lblNarozeniny_4 = New System.Windows.Forms.Label
        Me._lblNarozeniny_3 = New System.Windows.Forms.Label
        Me._lblNarozeniny_2 = New System.Windows.Forms.Label
        Me._lblNarozeniny_1 = New System.Windows.Forms.Label
        Me._lblJmeniny_7 = New System.Windows.Forms.Label
        Me._lblJmeniny_6 = New System.Windows.Forms.Label
        Me._lblJmeniny_5 = New System.Windows.Forms.Label
        Me._lblJmeniny_4 = New System.Windows.Forms.Label
        Me._lblJmeniny_3 = New System.Windows.Forms.Label
        Me._lblJmeniny_2 = New System.Windows.Forms.Label
        Me._lblJmeniny_1 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_7 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_6 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_5 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_4 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_3 = New System.Windows.Forms.Label
        Me._lblDnyvTydnu_2 = New System.Windows.Forms.Label
        Me._lblDen_7 = New System.Windows.Forms.Label
        Me._lblDen_6 = New System.Windows.Forms.Label
        Me._lblDen_5 = New System.Windows.Forms.Label
        Me._lblDen_4 = New System.Windows.Forms.Label
        Me._lblDen_3 = New System.Windows.Forms.Label
        Me._lblDen_2 = New System.Windows.Forms.Label
        Me._lblDen_1 = New System.Windows.Forms.Label
        Me.timZJS = New System.Windows.Forms.Timer(Me.components)
        Me._Line1_1 = New System.Windows.Forms.Label
        Me._Line1_3 = New System.Windows.Forms.Label
        Me._Line1_2 = New System.Windows.Forms.Label
        Me._Line1_0 = New System.Windows.Forms.Label
        Me.timShut = New System.Windows.Forms.Timer(Me.components)
        Me.smiTyden = New System.Windows.Forms.ToolStripMenuItem
        Me.smiDnesek = New System.Windows.Forms.ToolStripMenuItem
        Me.smiDalsi = New System.Windows.Forms.ToolStripMenuItem
        Me.smiZpatky = New System.Windows.Forms.ToolStripMenuItem
        Me.smiFind = New System.Windows.Forms.ToolStripMenuItem
        Me.tss11 = New System.Windows.Forms.ToolStripSeparator
        Me.smiTisk = New System.Windows.Forms.ToolStripMenuItem
        Me.tss12 = New System.Windows.Forms.ToolStripSeparator
        Me.smiKonec = New System.Windows.Forms.ToolStripMenuItem
        Me.smiNastaveni = New System.Windows.Forms.ToolStripMenuItem
        Me.smiEditace = New System.Windows.Forms.ToolStripMenuItem
        Me.smiUpominky = New System.Windows.Forms.ToolStripMenuItem
        Me.smiSluzby = New System.Windows.Forms.ToolStripMenuItem
        Me.tss31 = New System.Windows.Forms.ToolStripSeparator
        Me.smiLaunch = New System.Windows.Forms.ToolStripMenuItem
        Me.smiSave = New System.Windows.Forms.ToolStripMenuItem
        Me.smiColours = New System.Windows.Forms.ToolStripMenuItem
        Me.smiNapoveda = New System.Windows.Forms.ToolStripMenuItem
        Me.smiShortcuts = New System.Windows.Forms.ToolStripMenuItem
        Me.smiAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.msMain = New System.Windows.Forms.MenuStrip
        Me.threadSynch = New System.ComponentModel.BackgroundWorker
        Me.Hledat = New System.Windows.Forms.GroupBox
        Me.picJmen = New System.Windows.Forms.PictureBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.cboJmen = New System.Windows.Forms.ComboBox
        Me.lblHledat = New System.Windows.Forms.Label
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.picNaroz = New System.Windows.Forms.PictureBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.cboNaroz = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDatum = New System.Windows.Forms.TextBox
        Me.picDatum = New System.Windows.Forms.PictureBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.txtUpon = New System.Windows.Forms.TextBox
        Me.picUpon = New System.Windows.Forms.PictureBox
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Panel = New System.Windows.Forms.FlowLayoutPanel
        Me.timDate = New System.Windows.Forms.Timer(Me.components)
        Me._picS_7 = New System.Windows.Forms.PictureBox
        Me._picS_6 = New System.Windows.Forms.PictureBox
        Me._picS_5 = New System.Windows.Forms.PictureBox
        Me._picS_4 = New System.Windows.Forms.PictureBox
        Me._picS_3 = New System.Windows.Forms.PictureBox
        Me._picS_2 = New System.Windows.Forms.PictureBox
        Me._picS_1 = New System.Windows.Forms.PictureBox
        Me.picP = New System.Windows.Forms.PictureBox
        Me.picZ = New System.Windows.Forms.PictureBox
        Me.msMain.SuspendLayout()
        Me.Hledat.SuspendLayout()
        CType(Me.picJmen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.picNaroz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.picDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.picUpon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel.SuspendLayout()
        CType(Me._picS_7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._picS_1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZ, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTyden
        '
        Me.lblTyden.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTyden.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTyden.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblTyden.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblTyden.Location = New System.Drawing.Point(12, 34)
        Me.lblTyden.Name = "lblTyden"
        Me.lblTyden.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTyden.Size = New System.Drawing.Size(137, 25)
        Me.lblTyden.TabIndex = 59
        Me.lblTyden.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblRok
        '
        Me.lblRok.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRok.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRok.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblRok.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblRok.Location = New System.Drawing.Point(476, 34)
        Me.lblRok.Name = "lblRok"
        Me.lblRok.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRok.Size = New System.Drawing.Size(140, 25)
        Me.lblRok.TabIndex = 58
        Me.lblRok.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblHlavniNadpis
        '
        Me.lblHlavniNadpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHlavniNadpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHlavniNadpis.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHlavniNadpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblHlavniNadpis.Location = New System.Drawing.Point(156, 34)
        Me.lblHlavniNadpis.Name = "lblHlavniNadpis"
        Me.lblHlavniNadpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHlavniNadpis.Size = New System.Drawing.Size(313, 25)
        Me.lblHlavniNadpis.TabIndex = 57
        Me.lblHlavniNadpis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblUpominkyNadpis
        '
        Me.lblUpominkyNadpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblUpominkyNadpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUpominkyNadpis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblUpominkyNadpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblUpominkyNadpis.Location = New System.Drawing.Point(263, 69)
        Me.lblUpominkyNadpis.Name = "lblUpominkyNadpis"
        Me.lblUpominkyNadpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUpominkyNadpis.Size = New System.Drawing.Size(353, 17)
        Me.lblUpominkyNadpis.TabIndex = 64
        Me.lblUpominkyNadpis.Text = "Upomínky / Svátky"
        Me.lblUpominkyNadpis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblNarozeninyNadpis
        '
        Me.lblNarozeninyNadpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblNarozeninyNadpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNarozeninyNadpis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblNarozeninyNadpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblNarozeninyNadpis.Location = New System.Drawing.Point(79, 69)
        Me.lblNarozeninyNadpis.Name = "lblNarozeninyNadpis"
        Me.lblNarozeninyNadpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNarozeninyNadpis.Size = New System.Drawing.Size(177, 17)
        Me.lblNarozeninyNadpis.TabIndex = 63
        Me.lblNarozeninyNadpis.Text = "Narozeniny / Jmeniny"
        Me.lblNarozeninyNadpis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lblDenNadpis
        '
        Me.lblDenNadpis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblDenNadpis.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDenNadpis.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblDenNadpis.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lblDenNadpis.Location = New System.Drawing.Point(12, 69)
        Me.lblDenNadpis.Name = "lblDenNadpis"
        Me.lblDenNadpis.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDenNadpis.Size = New System.Drawing.Size(60, 17)
        Me.lblDenNadpis.TabIndex = 62
        Me.lblDenNadpis.Text = "Den"
        Me.lblDenNadpis.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_txtPoznamky_7
        '
        Me._txtPoznamky_7.AcceptsReturn = True
        Me._txtPoznamky_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_7.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_7.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_7.Location = New System.Drawing.Point(263, 384)
        Me._txtPoznamky_7.MaxLength = 200
        Me._txtPoznamky_7.Multiline = True
        Me._txtPoznamky_7.Name = "_txtPoznamky_7"
        Me._txtPoznamky_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_7.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_7.TabIndex = 71
        '
        '_txtPoznamky_6
        '
        Me._txtPoznamky_6.AcceptsReturn = True
        Me._txtPoznamky_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_6.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_6.Location = New System.Drawing.Point(263, 336)
        Me._txtPoznamky_6.MaxLength = 200
        Me._txtPoznamky_6.Multiline = True
        Me._txtPoznamky_6.Name = "_txtPoznamky_6"
        Me._txtPoznamky_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_6.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_6.TabIndex = 70
        '
        '_txtPoznamky_5
        '
        Me._txtPoznamky_5.AcceptsReturn = True
        Me._txtPoznamky_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_5.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_5.Location = New System.Drawing.Point(263, 288)
        Me._txtPoznamky_5.MaxLength = 200
        Me._txtPoznamky_5.Multiline = True
        Me._txtPoznamky_5.Name = "_txtPoznamky_5"
        Me._txtPoznamky_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_5.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_5.TabIndex = 69
        '
        '_txtPoznamky_4
        '
        Me._txtPoznamky_4.AcceptsReturn = True
        Me._txtPoznamky_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_4.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_4.Location = New System.Drawing.Point(263, 240)
        Me._txtPoznamky_4.MaxLength = 200
        Me._txtPoznamky_4.Multiline = True
        Me._txtPoznamky_4.Name = "_txtPoznamky_4"
        Me._txtPoznamky_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_4.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_4.TabIndex = 68
        '
        '_txtPoznamky_3
        '
        Me._txtPoznamky_3.AcceptsReturn = True
        Me._txtPoznamky_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_3.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_3.Location = New System.Drawing.Point(263, 192)
        Me._txtPoznamky_3.MaxLength = 200
        Me._txtPoznamky_3.Multiline = True
        Me._txtPoznamky_3.Name = "_txtPoznamky_3"
        Me._txtPoznamky_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_3.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_3.TabIndex = 67
        '
        '_txtPoznamky_2
        '
        Me._txtPoznamky_2.AcceptsReturn = True
        Me._txtPoznamky_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_2.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_2.Location = New System.Drawing.Point(263, 144)
        Me._txtPoznamky_2.MaxLength = 200
        Me._txtPoznamky_2.Multiline = True
        Me._txtPoznamky_2.Name = "_txtPoznamky_2"
        Me._txtPoznamky_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_2.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_2.TabIndex = 66
        '
        '_txtPoznamky_1
        '
        Me._txtPoznamky_1.AcceptsReturn = True
        Me._txtPoznamky_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._txtPoznamky_1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me._txtPoznamky_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPoznamky_1.Font = New System.Drawing.Font("Arial Narrow", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._txtPoznamky_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPoznamky_1.Location = New System.Drawing.Point(263, 96)
        Me._txtPoznamky_1.MaxLength = 200
        Me._txtPoznamky_1.Multiline = True
        Me._txtPoznamky_1.Name = "_txtPoznamky_1"
        Me._txtPoznamky_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPoznamky_1.Size = New System.Drawing.Size(353, 25)
        Me._txtPoznamky_1.TabIndex = 65
        '
        '_lblDnyvTydnu_1
        '
        Me._lblDnyvTydnu_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_1.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_1.Location = New System.Drawing.Point(12, 120)
        Me._lblDnyvTydnu_1.Name = "_lblDnyvTydnu_1"
        Me._lblDnyvTydnu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_1.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_1.TabIndex = 81
        Me._lblDnyvTydnu_1.Text = "Pondělí"
        Me._lblDnyvTydnu_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblSvatky_7
        '
        Me._lblSvatky_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_7.Location = New System.Drawing.Point(263, 408)
        Me._lblSvatky_7.Name = "_lblSvatky_7"
        Me._lblSvatky_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_7.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_7.TabIndex = 79
        Me._lblSvatky_7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_6
        '
        Me._lblSvatky_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_6.Location = New System.Drawing.Point(263, 360)
        Me._lblSvatky_6.Name = "_lblSvatky_6"
        Me._lblSvatky_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_6.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_6.TabIndex = 80
        Me._lblSvatky_6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_5
        '
        Me._lblSvatky_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_5.Location = New System.Drawing.Point(263, 312)
        Me._lblSvatky_5.Name = "_lblSvatky_5"
        Me._lblSvatky_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_5.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_5.TabIndex = 82
        Me._lblSvatky_5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_4
        '
        Me._lblSvatky_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_4.Location = New System.Drawing.Point(263, 264)
        Me._lblSvatky_4.Name = "_lblSvatky_4"
        Me._lblSvatky_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_4.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_4.TabIndex = 106
        Me._lblSvatky_4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_3
        '
        Me._lblSvatky_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_3.Location = New System.Drawing.Point(263, 216)
        Me._lblSvatky_3.Name = "_lblSvatky_3"
        Me._lblSvatky_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_3.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_3.TabIndex = 105
        Me._lblSvatky_3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_2
        '
        Me._lblSvatky_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_2.Location = New System.Drawing.Point(263, 168)
        Me._lblSvatky_2.Name = "_lblSvatky_2"
        Me._lblSvatky_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_2.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_2.TabIndex = 104
        Me._lblSvatky_2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblSvatky_1
        '
        Me._lblSvatky_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblSvatky_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblSvatky_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblSvatky_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblSvatky_1.Location = New System.Drawing.Point(263, 120)
        Me._lblSvatky_1.Name = "_lblSvatky_1"
        Me._lblSvatky_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblSvatky_1.Size = New System.Drawing.Size(353, 17)
        Me._lblSvatky_1.TabIndex = 103
        Me._lblSvatky_1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblNarozeniny_7
        '
        Me._lblNarozeniny_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_7.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_7.Location = New System.Drawing.Point(79, 384)
        Me._lblNarozeniny_7.Name = "_lblNarozeniny_7"
        Me._lblNarozeniny_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_7.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_7.TabIndex = 102
        Me._lblNarozeniny_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_6
        '
        Me._lblNarozeniny_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_6.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_6.Location = New System.Drawing.Point(79, 336)
        Me._lblNarozeniny_6.Name = "_lblNarozeniny_6"
        Me._lblNarozeniny_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_6.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_6.TabIndex = 101
        Me._lblNarozeniny_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_5
        '
        Me._lblNarozeniny_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_5.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_5.Location = New System.Drawing.Point(79, 288)
        Me._lblNarozeniny_5.Name = "_lblNarozeniny_5"
        Me._lblNarozeniny_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_5.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_5.TabIndex = 100
        Me._lblNarozeniny_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_4
        '
        Me._lblNarozeniny_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_4.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_4.Location = New System.Drawing.Point(79, 240)
        Me._lblNarozeniny_4.Name = "_lblNarozeniny_4"
        Me._lblNarozeniny_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_4.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_4.TabIndex = 99
        Me._lblNarozeniny_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_3
        '
        Me._lblNarozeniny_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_3.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_3.Location = New System.Drawing.Point(79, 192)
        Me._lblNarozeniny_3.Name = "_lblNarozeniny_3"
        Me._lblNarozeniny_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_3.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_3.TabIndex = 98
        Me._lblNarozeniny_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_2
        '
        Me._lblNarozeniny_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_2.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_2.Location = New System.Drawing.Point(79, 144)
        Me._lblNarozeniny_2.Name = "_lblNarozeniny_2"
        Me._lblNarozeniny_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_2.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_2.TabIndex = 97
        Me._lblNarozeniny_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblNarozeniny_1
        '
        Me._lblNarozeniny_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._lblNarozeniny_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblNarozeniny_1.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblNarozeniny_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblNarozeniny_1.Location = New System.Drawing.Point(79, 96)
        Me._lblNarozeniny_1.Name = "_lblNarozeniny_1"
        Me._lblNarozeniny_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblNarozeniny_1.Size = New System.Drawing.Size(177, 25)
        Me._lblNarozeniny_1.TabIndex = 96
        Me._lblNarozeniny_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblJmeniny_7
        '
        Me._lblJmeniny_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_7.Location = New System.Drawing.Point(79, 408)
        Me._lblJmeniny_7.Name = "_lblJmeniny_7"
        Me._lblJmeniny_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_7.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_7.TabIndex = 95
        Me._lblJmeniny_7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_6
        '
        Me._lblJmeniny_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_6.Location = New System.Drawing.Point(79, 360)
        Me._lblJmeniny_6.Name = "_lblJmeniny_6"
        Me._lblJmeniny_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_6.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_6.TabIndex = 94
        Me._lblJmeniny_6.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_5
        '
        Me._lblJmeniny_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_5.Location = New System.Drawing.Point(79, 312)
        Me._lblJmeniny_5.Name = "_lblJmeniny_5"
        Me._lblJmeniny_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_5.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_5.TabIndex = 93
        Me._lblJmeniny_5.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_4
        '
        Me._lblJmeniny_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_4.Location = New System.Drawing.Point(79, 264)
        Me._lblJmeniny_4.Name = "_lblJmeniny_4"
        Me._lblJmeniny_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_4.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_4.TabIndex = 92
        Me._lblJmeniny_4.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_3
        '
        Me._lblJmeniny_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_3.Location = New System.Drawing.Point(79, 216)
        Me._lblJmeniny_3.Name = "_lblJmeniny_3"
        Me._lblJmeniny_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_3.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_3.TabIndex = 91
        Me._lblJmeniny_3.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_2
        '
        Me._lblJmeniny_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_2.Location = New System.Drawing.Point(79, 168)
        Me._lblJmeniny_2.Name = "_lblJmeniny_2"
        Me._lblJmeniny_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_2.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_2.TabIndex = 90
        Me._lblJmeniny_2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblJmeniny_1
        '
        Me._lblJmeniny_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblJmeniny_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblJmeniny_1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblJmeniny_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblJmeniny_1.Location = New System.Drawing.Point(79, 120)
        Me._lblJmeniny_1.Name = "_lblJmeniny_1"
        Me._lblJmeniny_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblJmeniny_1.Size = New System.Drawing.Size(177, 17)
        Me._lblJmeniny_1.TabIndex = 89
        Me._lblJmeniny_1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        '_lblDnyvTydnu_7
        '
        Me._lblDnyvTydnu_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_7.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_7.Location = New System.Drawing.Point(12, 408)
        Me._lblDnyvTydnu_7.Name = "_lblDnyvTydnu_7"
        Me._lblDnyvTydnu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_7.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_7.TabIndex = 88
        Me._lblDnyvTydnu_7.Text = "Neděle"
        Me._lblDnyvTydnu_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDnyvTydnu_6
        '
        Me._lblDnyvTydnu_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_6.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_6.Location = New System.Drawing.Point(12, 360)
        Me._lblDnyvTydnu_6.Name = "_lblDnyvTydnu_6"
        Me._lblDnyvTydnu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_6.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_6.TabIndex = 87
        Me._lblDnyvTydnu_6.Text = "Sobota"
        Me._lblDnyvTydnu_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDnyvTydnu_5
        '
        Me._lblDnyvTydnu_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_5.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_5.Location = New System.Drawing.Point(12, 312)
        Me._lblDnyvTydnu_5.Name = "_lblDnyvTydnu_5"
        Me._lblDnyvTydnu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_5.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_5.TabIndex = 86
        Me._lblDnyvTydnu_5.Text = "Pátek"
        Me._lblDnyvTydnu_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDnyvTydnu_4
        '
        Me._lblDnyvTydnu_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_4.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_4.Location = New System.Drawing.Point(12, 264)
        Me._lblDnyvTydnu_4.Name = "_lblDnyvTydnu_4"
        Me._lblDnyvTydnu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_4.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_4.TabIndex = 85
        Me._lblDnyvTydnu_4.Text = "Čtvrtek"
        Me._lblDnyvTydnu_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDnyvTydnu_3
        '
        Me._lblDnyvTydnu_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_3.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_3.Location = New System.Drawing.Point(12, 216)
        Me._lblDnyvTydnu_3.Name = "_lblDnyvTydnu_3"
        Me._lblDnyvTydnu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_3.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_3.TabIndex = 84
        Me._lblDnyvTydnu_3.Text = "Středa"
        Me._lblDnyvTydnu_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDnyvTydnu_2
        '
        Me._lblDnyvTydnu_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me._lblDnyvTydnu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDnyvTydnu_2.Font = New System.Drawing.Font("Arial Narrow", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDnyvTydnu_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblDnyvTydnu_2.Location = New System.Drawing.Point(12, 168)
        Me._lblDnyvTydnu_2.Name = "_lblDnyvTydnu_2"
        Me._lblDnyvTydnu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDnyvTydnu_2.Size = New System.Drawing.Size(60, 17)
        Me._lblDnyvTydnu_2.TabIndex = 83
        Me._lblDnyvTydnu_2.Text = "Úterý"
        Me._lblDnyvTydnu_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '_lblDen_7
        '
        Me._lblDen_7.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_7.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_7.ForeColor = System.Drawing.Color.White
        Me._lblDen_7.Location = New System.Drawing.Point(12, 384)
        Me._lblDen_7.Name = "_lblDen_7"
        Me._lblDen_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_7.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_7.TabIndex = 78
        Me._lblDen_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_6
        '
        Me._lblDen_6.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_6.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_6.ForeColor = System.Drawing.Color.White
        Me._lblDen_6.Location = New System.Drawing.Point(12, 336)
        Me._lblDen_6.Name = "_lblDen_6"
        Me._lblDen_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_6.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_6.TabIndex = 77
        Me._lblDen_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_5
        '
        Me._lblDen_5.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_5.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_5.ForeColor = System.Drawing.Color.White
        Me._lblDen_5.Location = New System.Drawing.Point(12, 288)
        Me._lblDen_5.Name = "_lblDen_5"
        Me._lblDen_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_5.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_5.TabIndex = 76
        Me._lblDen_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_4
        '
        Me._lblDen_4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_4.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_4.ForeColor = System.Drawing.Color.White
        Me._lblDen_4.Location = New System.Drawing.Point(12, 240)
        Me._lblDen_4.Name = "_lblDen_4"
        Me._lblDen_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_4.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_4.TabIndex = 75
        Me._lblDen_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_3
        '
        Me._lblDen_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_3.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_3.ForeColor = System.Drawing.Color.White
        Me._lblDen_3.Location = New System.Drawing.Point(12, 192)
        Me._lblDen_3.Name = "_lblDen_3"
        Me._lblDen_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_3.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_3.TabIndex = 74
        Me._lblDen_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_2
        '
        Me._lblDen_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_2.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_2.ForeColor = System.Drawing.Color.White
        Me._lblDen_2.Location = New System.Drawing.Point(12, 144)
        Me._lblDen_2.Name = "_lblDen_2"
        Me._lblDen_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_2.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_2.TabIndex = 73
        Me._lblDen_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblDen_1
        '
        Me._lblDen_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me._lblDen_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblDen_1.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._lblDen_1.ForeColor = System.Drawing.Color.White
        Me._lblDen_1.Location = New System.Drawing.Point(12, 96)
        Me._lblDen_1.Name = "_lblDen_1"
        Me._lblDen_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblDen_1.Size = New System.Drawing.Size(33, 25)
        Me._lblDen_1.TabIndex = 72
        Me._lblDen_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'timZJS
        '
        Me.timZJS.Interval = 1000
        '
        '_Line1_1
        '
        Me._Line1_1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Line1_1.Location = New System.Drawing.Point(5, 430)
        Me._Line1_1.Name = "_Line1_1"
        Me._Line1_1.Size = New System.Drawing.Size(617, 1)
        Me._Line1_1.TabIndex = 114
        '
        '_Line1_3
        '
        Me._Line1_3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Line1_3.Location = New System.Drawing.Point(622, 30)
        Me._Line1_3.Name = "_Line1_3"
        Me._Line1_3.Size = New System.Drawing.Size(1, 400)
        Me._Line1_3.TabIndex = 115
        '
        '_Line1_2
        '
        Me._Line1_2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Line1_2.Location = New System.Drawing.Point(5, 30)
        Me._Line1_2.Name = "_Line1_2"
        Me._Line1_2.Size = New System.Drawing.Size(617, 1)
        Me._Line1_2.TabIndex = 116
        '
        '_Line1_0
        '
        Me._Line1_0.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me._Line1_0.Location = New System.Drawing.Point(5, 30)
        Me._Line1_0.Name = "_Line1_0"
        Me._Line1_0.Size = New System.Drawing.Size(1, 400)
        Me._Line1_0.TabIndex = 117
        '
        'timShut
        '
        Me.timShut.Interval = 1000
        '
        'smiTyden
        '
        Me.smiTyden.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smiDnesek, Me.smiDalsi, Me.smiZpatky, Me.smiFind, Me.tss11, Me.smiTisk, Me.tss12, Me.smiKonec})
        Me.smiTyden.Name = "smiTyden"
        Me.smiTyden.Size = New System.Drawing.Size(52, 20)
        Me.smiTyden.Text = "Týden"
        '
        'smiDnesek
        '
        Me.smiDnesek.Image = CType(resources.GetObject("smiDnesek.Image"), System.Drawing.Image)
        Me.smiDnesek.Name = "smiDnesek"
        Me.smiDnesek.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.smiDnesek.Size = New System.Drawing.Size(164, 22)
        Me.smiDnesek.Text = "Současný"
        '
        'smiDalsi
        '
        Me.smiDalsi.Image = CType(resources.GetObject("smiDalsi.Image"), System.Drawing.Image)
        Me.smiDalsi.Name = "smiDalsi"
        Me.smiDalsi.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.smiDalsi.Size = New System.Drawing.Size(164, 22)
        Me.smiDalsi.Text = "Další"
        '
        'smiZpatky
        '
        Me.smiZpatky.Image = CType(resources.GetObject("smiZpatky.Image"), System.Drawing.Image)
        Me.smiZpatky.Name = "smiZpatky"
        Me.smiZpatky.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.D), System.Windows.Forms.Keys)
        Me.smiZpatky.Size = New System.Drawing.Size(164, 22)
        Me.smiZpatky.Text = "Zpátky"
        '
        'smiFind
        '
        Me.smiFind.Image = CType(resources.GetObject("smiFind.Image"), System.Drawing.Image)
        Me.smiFind.Name = "smiFind"
        Me.smiFind.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.smiFind.Size = New System.Drawing.Size(164, 22)
        Me.smiFind.Text = "Najít"
        '
        'tss11
        '
        Me.tss11.Name = "tss11"
        Me.tss11.Size = New System.Drawing.Size(161, 6)
        '
        'smiTisk
        '
        Me.smiTisk.Image = My.Resources.Resources.Tisk
        Me.smiTisk.Name = "smiTisk"
        Me.smiTisk.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.smiTisk.Size = New System.Drawing.Size(164, 22)
        Me.smiTisk.Text = "Tisk"
        '
        'tss12
        '
        Me.tss12.Name = "tss12"
        Me.tss12.Size = New System.Drawing.Size(161, 6)
        '
        'smiKonec
        '
        Me.smiKonec.Image = My.Resources.Resources.Konec
        Me.smiKonec.Name = "smiKonec"
        Me.smiKonec.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.K), System.Windows.Forms.Keys)
        Me.smiKonec.Size = New System.Drawing.Size(164, 22)
        Me.smiKonec.Text = "Konec"
        '
        'smiNastaveni
        '
        Me.smiNastaveni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smiEditace, Me.smiUpominky, Me.smiSluzby, Me.tss31, Me.smiLaunch, Me.smiSave, Me.smiColours})
        Me.smiNastaveni.Name = "smiNastaveni"
        Me.smiNastaveni.Size = New System.Drawing.Size(71, 20)
        Me.smiNastaveni.Text = "Nastavení"
        '
        'smiEditace
        '
        Me.smiEditace.Image = My.Resources.Resources.Narozeniny
        Me.smiEditace.Name = "smiEditace"
        Me.smiEditace.Size = New System.Drawing.Size(134, 22)
        Me.smiEditace.Text = "Narozeniny"
        '
        'smiUpominky
        '
        Me.smiUpominky.Image = My.Resources.Resources.Upominky
        Me.smiUpominky.Name = "smiUpominky"
        Me.smiUpominky.Size = New System.Drawing.Size(134, 22)
        Me.smiUpominky.Text = "Upomínky"
        '
        'smiSluzby
        '
        Me.smiSluzby.Image = My.Resources.Resources.Sluzby
        Me.smiSluzby.Name = "smiSluzby"
        Me.smiSluzby.Size = New System.Drawing.Size(134, 22)
        Me.smiSluzby.Text = "Služby"
        '
        'tss31
        '
        Me.tss31.Name = "tss31"
        Me.tss31.Size = New System.Drawing.Size(131, 6)
        '
        'smiLaunch
        '
        Me.smiLaunch.Image = My.Resources.Resources.Spousteni
        Me.smiLaunch.Name = "smiLaunch"
        Me.smiLaunch.Size = New System.Drawing.Size(134, 22)
        Me.smiLaunch.Text = "Spouštění"
        '
        'smiSave
        '
        Me.smiSave.Image = My.Resources.Resources.Disketa
        Me.smiSave.Name = "smiSave"
        Me.smiSave.Size = New System.Drawing.Size(134, 22)
        Me.smiSave.Text = "Ukládání"
        '
        'smiColours
        '
        Me.smiColours.Image = CType(resources.GetObject("smiColours.Image"), System.Drawing.Image)
        Me.smiColours.Name = "smiColours"
        Me.smiColours.Size = New System.Drawing.Size(134, 22)
        Me.smiColours.Text = "Barvy"
        '
        'smiNapoveda
        '
        Me.smiNapoveda.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smiShortcuts, Me.smiAbout})
        Me.smiNapoveda.Name = "smiNapoveda"
        Me.smiNapoveda.Size = New System.Drawing.Size(73, 20)
        Me.smiNapoveda.Text = "Nápověda"
        '
        'smiShortcuts
        '
        Me.smiShortcuts.Image = CType(resources.GetObject("smiShortcuts.Image"), System.Drawing.Image)
        Me.smiShortcuts.Name = "smiShortcuts"
        Me.smiShortcuts.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.smiShortcuts.Size = New System.Drawing.Size(185, 22)
        Me.smiShortcuts.Text = "Klávesové zkratky"
        '
        'smiAbout
        '
        Me.smiAbout.Image = My.Resources.Resources._13about
        Me.smiAbout.Name = "smiAbout"
        Me.smiAbout.Size = New System.Drawing.Size(185, 22)
        Me.smiAbout.Text = "O programu"
        '
        'msMain
        '
        Me.msMain.BackColor = System.Drawing.SystemColors.Menu
        Me.msMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.smiTyden, Me.smiNastaveni, Me.smiNapoveda})
        Me.msMain.Location = New System.Drawing.Point(0, 0)
        Me.msMain.Name = "msMain"
        Me.msMain.Size = New System.Drawing.Size(627, 24)
        Me.msMain.TabIndex = 118
        Me.msMain.Text = "MenuStrip1"
        '
        'Hledat
        '
        Me.Hledat.Controls.Add(Me.picJmen)
        Me.Hledat.Controls.Add(Me.TextBox3)
        Me.Hledat.Controls.Add(Me.cboJmen)
        Me.Hledat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Hledat.Location = New System.Drawing.Point(78, 3)
        Me.Hledat.Name = "Hledat"
        Me.Hledat.Size = New System.Drawing.Size(106, 41)
        Me.Hledat.TabIndex = 119
        Me.Hledat.TabStop = False
        Me.Hledat.Text = "Jmeniny"
        '
        'picJmen
        '
        Me.picJmen.BackColor = System.Drawing.SystemColors.Window
        Me.picJmen.Location = New System.Drawing.Point(7, 18)
        Me.picJmen.Name = "picJmen"
        Me.picJmen.Size = New System.Drawing.Size(17, 17)
        Me.picJmen.TabIndex = 6
        Me.picJmen.TabStop = False
        '
        'TextBox3
        '
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(6, 15)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(19, 21)
        Me.TextBox3.TabIndex = 10
        '
        'cboJmen
        '
        Me.cboJmen.BackColor = System.Drawing.SystemColors.Window
        Me.cboJmen.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboJmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboJmen.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboJmen.Location = New System.Drawing.Point(25, 15)
        Me.cboJmen.Name = "cboJmen"
        Me.cboJmen.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboJmen.Size = New System.Drawing.Size(75, 21)
        Me.cboJmen.Sorted = True
        Me.cboJmen.TabIndex = 5
        '
        'lblHledat
        '
        Me.lblHledat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblHledat.Location = New System.Drawing.Point(3, 0)
        Me.lblHledat.Name = "lblHledat"
        Me.lblHledat.Size = New System.Drawing.Size(69, 44)
        Me.lblHledat.TabIndex = 123
        Me.lblHledat.Text = "Hledat"
        Me.lblHledat.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.picNaroz)
        Me.GroupBox4.Controls.Add(Me.TextBox4)
        Me.GroupBox4.Controls.Add(Me.cboNaroz)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(190, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(157, 41)
        Me.GroupBox4.TabIndex = 126
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Narozeniny"
        '
        'picNaroz
        '
        Me.picNaroz.BackColor = System.Drawing.SystemColors.Window
        Me.picNaroz.Location = New System.Drawing.Point(7, 18)
        Me.picNaroz.Name = "picNaroz"
        Me.picNaroz.Size = New System.Drawing.Size(17, 17)
        Me.picNaroz.TabIndex = 6
        Me.picNaroz.TabStop = False
        '
        'TextBox4
        '
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(6, 15)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(19, 21)
        Me.TextBox4.TabIndex = 10
        '
        'cboNaroz
        '
        Me.cboNaroz.BackColor = System.Drawing.SystemColors.Window
        Me.cboNaroz.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboNaroz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.cboNaroz.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboNaroz.Location = New System.Drawing.Point(25, 15)
        Me.cboNaroz.Name = "cboNaroz"
        Me.cboNaroz.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboNaroz.Size = New System.Drawing.Size(126, 21)
        Me.cboNaroz.Sorted = True
        Me.cboNaroz.TabIndex = 6
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDatum)
        Me.GroupBox1.Controls.Add(Me.picDatum)
        Me.GroupBox1.Controls.Add(Me.TextBox5)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(353, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(104, 41)
        Me.GroupBox1.TabIndex = 127
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datum"
        '
        'txtDatum
        '
        Me.txtDatum.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtDatum.Location = New System.Drawing.Point(25, 15)
        Me.txtDatum.Name = "txtDatum"
        Me.txtDatum.Size = New System.Drawing.Size(73, 21)
        Me.txtDatum.TabIndex = 7
        '
        'picDatum
        '
        Me.picDatum.BackColor = System.Drawing.SystemColors.Window
        Me.picDatum.Location = New System.Drawing.Point(7, 18)
        Me.picDatum.Name = "picDatum"
        Me.picDatum.Size = New System.Drawing.Size(17, 17)
        Me.picDatum.TabIndex = 6
        Me.picDatum.TabStop = False
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(6, 15)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(19, 21)
        Me.TextBox5.TabIndex = 10
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnNext)
        Me.GroupBox2.Controls.Add(Me.txtUpon)
        Me.GroupBox2.Controls.Add(Me.picUpon)
        Me.GroupBox2.Controls.Add(Me.TextBox7)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(463, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(159, 41)
        Me.GroupBox2.TabIndex = 128
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Upomínky"
        '
        'btnNext
        '
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(112, 15)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(41, 21)
        Me.btnNext.TabIndex = 9
        Me.btnNext.Text = "další"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'txtUpon
        '
        Me.txtUpon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txtUpon.Location = New System.Drawing.Point(25, 15)
        Me.txtUpon.Name = "txtUpon"
        Me.txtUpon.Size = New System.Drawing.Size(85, 21)
        Me.txtUpon.TabIndex = 8
        '
        'picUpon
        '
        Me.picUpon.BackColor = System.Drawing.SystemColors.Window
        Me.picUpon.Location = New System.Drawing.Point(7, 18)
        Me.picUpon.Name = "picUpon"
        Me.picUpon.Size = New System.Drawing.Size(17, 17)
        Me.picUpon.TabIndex = 6
        Me.picUpon.TabStop = False
        '
        'TextBox7
        '
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(6, 15)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(19, 21)
        Me.TextBox7.TabIndex = 10
        '
        'Panel
        '
        Me.Panel.BackColor = System.Drawing.SystemColors.Menu
        Me.Panel.Controls.Add(Me.lblHledat)
        Me.Panel.Controls.Add(Me.Hledat)
        Me.Panel.Controls.Add(Me.GroupBox4)
        Me.Panel.Controls.Add(Me.GroupBox1)
        Me.Panel.Controls.Add(Me.GroupBox2)
        Me.Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel.Location = New System.Drawing.Point(0, 437)
        Me.Panel.Name = "Panel"
        Me.Panel.Size = New System.Drawing.Size(627, 47)
        Me.Panel.TabIndex = 129
        '
        'timDate
        '
        Me.timDate.Interval = 500
        '
        '_picS_7
        '
        Me._picS_7.BackColor = System.Drawing.Color.White
        Me._picS_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_7.Location = New System.Drawing.Point(44, 384)
        Me._picS_7.Name = "_picS_7"
        Me._picS_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_7.Size = New System.Drawing.Size(26, 24)
        Me._picS_7.TabIndex = 113
        Me._picS_7.TabStop = False
        '
        '_picS_6
        '
        Me._picS_6.BackColor = System.Drawing.Color.White
        Me._picS_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_6.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_6.Location = New System.Drawing.Point(44, 336)
        Me._picS_6.Name = "_picS_6"
        Me._picS_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_6.Size = New System.Drawing.Size(26, 24)
        Me._picS_6.TabIndex = 112
        Me._picS_6.TabStop = False
        '
        '_picS_5
        '
        Me._picS_5.BackColor = System.Drawing.Color.White
        Me._picS_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_5.Location = New System.Drawing.Point(44, 288)
        Me._picS_5.Name = "_picS_5"
        Me._picS_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_5.Size = New System.Drawing.Size(26, 24)
        Me._picS_5.TabIndex = 111
        Me._picS_5.TabStop = False
        '
        '_picS_4
        '
        Me._picS_4.BackColor = System.Drawing.Color.White
        Me._picS_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_4.Location = New System.Drawing.Point(44, 240)
        Me._picS_4.Name = "_picS_4"
        Me._picS_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_4.Size = New System.Drawing.Size(26, 24)
        Me._picS_4.TabIndex = 110
        Me._picS_4.TabStop = False
        '
        '_picS_3
        '
        Me._picS_3.BackColor = System.Drawing.Color.White
        Me._picS_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_3.Location = New System.Drawing.Point(44, 192)
        Me._picS_3.Name = "_picS_3"
        Me._picS_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_3.Size = New System.Drawing.Size(26, 24)
        Me._picS_3.TabIndex = 109
        Me._picS_3.TabStop = False
        '
        '_picS_2
        '
        Me._picS_2.BackColor = System.Drawing.Color.White
        Me._picS_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_2.Location = New System.Drawing.Point(44, 144)
        Me._picS_2.Name = "_picS_2"
        Me._picS_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_2.Size = New System.Drawing.Size(26, 24)
        Me._picS_2.TabIndex = 108
        Me._picS_2.TabStop = False
        '
        '_picS_1
        '
        Me._picS_1.BackColor = System.Drawing.Color.White
        Me._picS_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picS_1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._picS_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picS_1.Location = New System.Drawing.Point(44, 96)
        Me._picS_1.Name = "_picS_1"
        Me._picS_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picS_1.Size = New System.Drawing.Size(26, 24)
        Me._picS_1.TabIndex = 107
        Me._picS_1.TabStop = False
        '
        'picP
        '
        Me.picP.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picP.Cursor = System.Windows.Forms.Cursors.Default
        Me.picP.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picP.Location = New System.Drawing.Point(92, 34)
        Me.picP.Name = "picP"
        Me.picP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picP.Size = New System.Drawing.Size(25, 25)
        Me.picP.TabIndex = 61
        Me.picP.TabStop = False
        Me.picP.Visible = False
        '
        'picZ
        '
        Me.picZ.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picZ.Cursor = System.Windows.Forms.Cursors.Default
        Me.picZ.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picZ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picZ.Image = CType(resources.GetObject("picZ.Image"), System.Drawing.Image)
        Me.picZ.Location = New System.Drawing.Point(124, 34)
        Me.picZ.Name = "picZ"
        Me.picZ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picZ.Size = New System.Drawing.Size(25, 25)
        Me.picZ.TabIndex = 60
        Me.picZ.TabStop = False
        Me.picZ.Visible = False
        '
        'frmKalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(627, 484)
        Me.Controls.Add(Me.Panel)
        Me.Controls.Add(Me._Line1_2)
        Me.Controls.Add(Me._Line1_0)
        Me.Controls.Add(Me._Line1_1)
        Me.Controls.Add(Me._Line1_3)
        Me.Controls.Add(Me._txtPoznamky_7)
        Me.Controls.Add(Me._txtPoznamky_6)
        Me.Controls.Add(Me._txtPoznamky_5)
        Me.Controls.Add(Me._txtPoznamky_4)
        Me.Controls.Add(Me._txtPoznamky_3)
        Me.Controls.Add(Me._txtPoznamky_2)
        Me.Controls.Add(Me._txtPoznamky_1)
        Me.Controls.Add(Me._picS_7)
        Me.Controls.Add(Me._picS_6)
        Me.Controls.Add(Me._picS_5)
        Me.Controls.Add(Me._picS_4)
        Me.Controls.Add(Me._picS_3)
        Me.Controls.Add(Me._picS_2)
        Me.Controls.Add(Me._picS_1)
        Me.Controls.Add(Me._lblDnyvTydnu_1)
        Me.Controls.Add(Me._lblSvatky_7)
        Me.Controls.Add(Me._lblSvatky_6)
        Me.Controls.Add(Me._lblSvatky_5)
        Me.Controls.Add(Me._lblSvatky_4)
        Me.Controls.Add(Me._lblSvatky_3)
        Me.Controls.Add(Me._lblSvatky_2)
        Me.Controls.Add(Me._lblSvatky_1)
        Me.Controls.Add(Me._lblNarozeniny_7)
        Me.Controls.Add(Me._lblNarozeniny_6)
        Me.Controls.Add(Me._lblNarozeniny_5)
        Me.Controls.Add(Me._lblNarozeniny_4)
        Me.Controls.Add(Me._lblNarozeniny_3)
        Me.Controls.Add(Me._lblNarozeniny_2)
        Me.Controls.Add(Me._lblNarozeniny_1)
        Me.Controls.Add(Me._lblJmeniny_7)
        Me.Controls.Add(Me._lblJmeniny_6)
        Me.Controls.Add(Me._lblJmeniny_5)
        Me.Controls.Add(Me._lblJmeniny_4)
        Me.Controls.Add(Me._lblJmeniny_3)
        Me.Controls.Add(Me._lblJmeniny_2)
        Me.Controls.Add(Me._lblJmeniny_1)
        Me.Controls.Add(Me._lblDnyvTydnu_7)
        Me.Controls.Add(Me._lblDnyvTydnu_6)
        Me.Controls.Add(Me._lblDnyvTydnu_5)
        Me.Controls.Add(Me._lblDnyvTydnu_4)
        Me.Controls.Add(Me._lblDnyvTydnu_3)
        Me.Controls.Add(Me._lblDnyvTydnu_2)
        Me.Controls.Add(Me._lblDen_7)
        Me.Controls.Add(Me._lblDen_6)
        Me.Controls.Add(Me._lblDen_5)
        Me.Controls.Add(Me._lblDen_4)
        Me.Controls.Add(Me._lblDen_3)
        Me.Controls.Add(Me._lblDen_2)
        Me.Controls.Add(Me._lblDen_1)
        Me.Controls.Add(Me.lblUpominkyNadpis)
        Me.Controls.Add(Me.lblNarozeninyNadpis)
        Me.Controls.Add(Me.lblDenNadpis)
        Me.Controls.Add(Me.picP)
        Me.Controls.Add(Me.picZ)
        Me.Controls.Add(Me.lblTyden)
        Me.Controls.Add(Me.lblRok)
        Me.Controls.Add(Me.lblHlavniNadpis)
        Me.Controls.Add(Me.msMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.msMain
        Me.MaximizeBox = False
        Me.Name = "frmKalendar"
        Me.Text = "Kalendář"
        Me.msMain.ResumeLayout(False)
        Me.msMain.PerformLayout()
        Me.Hledat.ResumeLayout(False)
        Me.Hledat.PerformLayout()
        CType(Me.picJmen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.picNaroz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.picDatum, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.picUpon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel.ResumeLayout(False)
        CType(Me._picS_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._picS_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZ, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
End Namespace
