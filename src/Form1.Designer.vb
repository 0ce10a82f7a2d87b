Partial Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.myGoldKontextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems5 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiMožnostiOkna = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiAktualizace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiAktivace = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiOProgramu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiZavřítProgram = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.lbDelayed = New System.Windows.Forms.ListBox()
        Me.KryptonHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup5 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup6 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel50 = New System.Windows.Forms.Panel()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Panel52 = New System.Windows.Forms.Panel()
        Me.Panel53 = New System.Windows.Forms.Panel()
        Me.Panel54 = New System.Windows.Forms.Panel()
        Me.Panel55 = New System.Windows.Forms.Panel()
        Me.Panel56 = New System.Windows.Forms.Panel()
        Me.Panel57 = New System.Windows.Forms.Panel()
        Me.Panel58 = New System.Windows.Forms.Panel()
        Me.Panel59 = New System.Windows.Forms.Panel()
        Me.Panel60 = New System.Windows.Forms.Panel()
        Me.Panel61 = New System.Windows.Forms.Panel()
        Me.Panel62 = New System.Windows.Forms.Panel()
        Me.Panel63 = New System.Windows.Forms.Panel()
        Me.Panel64 = New System.Windows.Forms.Panel()
        Me.Panel65 = New System.Windows.Forms.Panel()
        Me.Panel66 = New System.Windows.Forms.Panel()
        Me.Panel67 = New System.Windows.Forms.Panel()
        Me.Panel68 = New System.Windows.Forms.Panel()
        Me.Panel69 = New System.Windows.Forms.Panel()
        Me.Panel70 = New System.Windows.Forms.Panel()
        Me.Panel71 = New System.Windows.Forms.Panel()
        Me.Panel72 = New System.Windows.Forms.Panel()
        Me.Panel73 = New System.Windows.Forms.Panel()
        Me.Panel74 = New System.Windows.Forms.Panel()
        Me.lblVarDel = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.bgInformaceOPoložce = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup3 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.hbtnExport = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.btnPovolit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.btnBlokovat = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblFullpath = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.pbExist = New System.Windows.Forms.PictureBox()
        Me.pbUmístění = New System.Windows.Forms.PictureBox()
        Me.lblExistuje = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonDropButton1 = New ComponentFactory.Krypton.Toolkit.KryptonDropButton()
        Me.cmSpustit = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems6 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiSpustitBP = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiSpustitSP = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.KryptonContextMenuHeading1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems10 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.panOdloženo = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.KryptonPanel2 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonButton1 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.KryptonLabel5 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.btnOpožděníZablokovat = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblOpoždění = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.tbOpoždění = New ComponentFactory.Krypton.Toolkit.KryptonTrackBar()
        Me.KryptonButton3 = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblUmístění = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblZdrojPoložky = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblClearPath = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblNázev = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbBlocked = New System.Windows.Forms.ListBox()
        Me.KryptonHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel25 = New System.Windows.Forms.Panel()
        Me.Panel26 = New System.Windows.Forms.Panel()
        Me.Panel27 = New System.Windows.Forms.Panel()
        Me.Panel28 = New System.Windows.Forms.Panel()
        Me.Panel29 = New System.Windows.Forms.Panel()
        Me.Panel30 = New System.Windows.Forms.Panel()
        Me.Panel31 = New System.Windows.Forms.Panel()
        Me.Panel32 = New System.Windows.Forms.Panel()
        Me.Panel33 = New System.Windows.Forms.Panel()
        Me.Panel34 = New System.Windows.Forms.Panel()
        Me.Panel35 = New System.Windows.Forms.Panel()
        Me.Panel36 = New System.Windows.Forms.Panel()
        Me.Panel37 = New System.Windows.Forms.Panel()
        Me.Panel38 = New System.Windows.Forms.Panel()
        Me.Panel39 = New System.Windows.Forms.Panel()
        Me.Panel40 = New System.Windows.Forms.Panel()
        Me.Panel41 = New System.Windows.Forms.Panel()
        Me.Panel42 = New System.Windows.Forms.Panel()
        Me.Panel43 = New System.Windows.Forms.Panel()
        Me.Panel44 = New System.Windows.Forms.Panel()
        Me.Panel45 = New System.Windows.Forms.Panel()
        Me.Panel46 = New System.Windows.Forms.Panel()
        Me.Panel47 = New System.Windows.Forms.Panel()
        Me.Panel48 = New System.Windows.Forms.Panel()
        Me.Panel49 = New System.Windows.Forms.Panel()
        Me.lblVarBlo = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lbSeznam = New System.Windows.Forms.ListBox()
        Me.KryptonHeaderGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonHeaderGroup()
        Me.ButtonSpecHeaderGroup51 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.ButtonSpecHeaderGroup4 = New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.gp001 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Panel23 = New System.Windows.Forms.Panel()
        Me.Panel24 = New System.Windows.Forms.Panel()
        Me.lblVarAll = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonManager1 = New ComponentFactory.Krypton.Toolkit.KryptonManager(Me.components)
        Me.KryptonPalette1 = New ComponentFactory.Krypton.Toolkit.KryptonPalette(Me.components)
        Me.KryptonContextMenuItems1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.bgwAktualizaceAktivac = New System.ComponentModel.BackgroundWorker()
        Me.niNotify = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.timNeaktivováno = New System.Windows.Forms.Timer(Me.components)
        Me.KryptonContextMenuItems7 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems8 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems3 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItems9 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.KryptonContextMenuItem1 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.myGoldMenuButton = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnNeaktivováno = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktivace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktualizace = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.HbtnAktualNelze = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.rtb = New System.Windows.Forms.RichTextBox()
        Me.hbtnHelp = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel14 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup3.Panel.SuspendLayout()
        Me.KryptonHeaderGroup3.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.bgInformaceOPoložce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.bgInformaceOPoložce.Panel.SuspendLayout()
        Me.bgInformaceOPoložce.SuspendLayout()
        CType(Me.pbExist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbUmístění, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.panOdloženo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panOdloženo.Panel.SuspendLayout()
        Me.panOdloženo.SuspendLayout()
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel2.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup2.Panel.SuspendLayout()
        Me.KryptonHeaderGroup2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonHeaderGroup1.Panel.SuspendLayout()
        Me.KryptonHeaderGroup1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        Me.SuspendLayout()
        '
        'myGoldKontextMenu
        '
        Me.myGoldKontextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems5})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Možnosti programu"
        '
        'KryptonContextMenuItems5
        '
        Me.KryptonContextMenuItems5.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiMožnostiOkna, Me.cmiAktualizace, Me.cmiAktivace, Me.cmiOProgramu, Me.cmiZavřítProgram})
        '
        'cmiMožnostiOkna
        '
        Me.cmiMožnostiOkna.Text = "Možnosti okna"
        '
        'cmiAktualizace
        '
        Me.cmiAktualizace.Text = "Aktualizace"
        '
        'cmiAktivace
        '
        Me.cmiAktivace.Text = "Aktivace"
        '
        'cmiOProgramu
        '
        Me.cmiOProgramu.Text = "O programu"
        '
        'cmiZavřítProgram
        '
        Me.cmiZavřítProgram.Text = "Zavřít program"
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup2)
        Me.KryptonPanel1.Controls.Add(Me.lbDelayed)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup3)
        Me.KryptonPanel1.Controls.Add(Me.bgInformaceOPoložce)
        Me.KryptonPanel1.Controls.Add(Me.lbBlocked)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup2)
        Me.KryptonPanel1.Controls.Add(Me.lbSeznam)
        Me.KryptonPanel1.Controls.Add(Me.KryptonHeaderGroup1)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(913, 680)
        Me.KryptonPanel1.TabIndex = 1
        '
        'lbDelayed
        '
        Me.lbDelayed.FormattingEnabled = True
        Me.lbDelayed.Location = New System.Drawing.Point(396, 313)
        Me.lbDelayed.Name = "lbDelayed"
        Me.lbDelayed.ScrollAlwaysVisible = True
        Me.lbDelayed.Size = New System.Drawing.Size(120, 30)
        Me.lbDelayed.Sorted = True
        Me.lbDelayed.TabIndex = 7
        Me.lbDelayed.Visible = False
        '
        'KryptonHeaderGroup3
        '
        Me.KryptonHeaderGroup3.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup5, Me.ButtonSpecHeaderGroup6})
        Me.KryptonHeaderGroup3.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.KryptonHeaderGroup3.Location = New System.Drawing.Point(305, 0)
        Me.KryptonHeaderGroup3.Name = "KryptonHeaderGroup3"
        '
        'KryptonHeaderGroup3.Panel
        '
        Me.KryptonHeaderGroup3.Panel.Controls.Add(Me.FlowLayoutPanel3)
        Me.KryptonHeaderGroup3.Size = New System.Drawing.Size(300, 514)
        Me.KryptonHeaderGroup3.StateCommon.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonHeaderGroup3.StateCommon.HeaderSecondary.Back.Color2 = System.Drawing.Color.PowderBlue
        Me.KryptonHeaderGroup3.TabIndex = 6
        Me.KryptonHeaderGroup3.ValuesPrimary.Heading = "Opožděné položky"
        Me.KryptonHeaderGroup3.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup3.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup3.ValuesSecondary.Heading = "Položky spouštějící se se zpožděním"
        '
        'ButtonSpecHeaderGroup5
        '
        Me.ButtonSpecHeaderGroup5.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.Container
        Me.ButtonSpecHeaderGroup5.Image = CType(resources.GetObject("ButtonSpecHeaderGroup5.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup5.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.FormMin
        Me.ButtonSpecHeaderGroup5.UniqueName = "FD2B460E7D514D1E619C5895F1640CFE"
        '
        'ButtonSpecHeaderGroup6
        '
        Me.ButtonSpecHeaderGroup6.Text = "Načíst znovu"
        Me.ButtonSpecHeaderGroup6.UniqueName = "7E3991FDC001400CA78EEE2FB6A390C4"
        Me.ButtonSpecHeaderGroup6.Visible = False
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.AutoScroll = True
        Me.FlowLayoutPanel3.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel50)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel51)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel52)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel53)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel54)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel55)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel56)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel57)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel58)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel59)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel60)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel61)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel62)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel63)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel64)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel65)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel66)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel67)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel68)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel69)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel70)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel71)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel72)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel73)
        Me.FlowLayoutPanel3.Controls.Add(Me.Panel74)
        Me.FlowLayoutPanel3.Controls.Add(Me.lblVarDel)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(298, 460)
        Me.FlowLayoutPanel3.TabIndex = 13
        '
        'Panel50
        '
        Me.Panel50.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel50.BackgroundImage = CType(resources.GetObject("Panel50.BackgroundImage"), System.Drawing.Image)
        Me.Panel50.Location = New System.Drawing.Point(5, 5)
        Me.Panel50.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(271, 32)
        Me.Panel50.TabIndex = 0
        '
        'Panel51
        '
        Me.Panel51.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel51.BackgroundImage = CType(resources.GetObject("Panel51.BackgroundImage"), System.Drawing.Image)
        Me.Panel51.Location = New System.Drawing.Point(5, 43)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(271, 32)
        Me.Panel51.TabIndex = 1
        '
        'Panel52
        '
        Me.Panel52.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel52.BackgroundImage = CType(resources.GetObject("Panel52.BackgroundImage"), System.Drawing.Image)
        Me.Panel52.Location = New System.Drawing.Point(5, 81)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(271, 32)
        Me.Panel52.TabIndex = 2
        '
        'Panel53
        '
        Me.Panel53.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel53.BackgroundImage = CType(resources.GetObject("Panel53.BackgroundImage"), System.Drawing.Image)
        Me.Panel53.Location = New System.Drawing.Point(5, 119)
        Me.Panel53.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(271, 32)
        Me.Panel53.TabIndex = 3
        '
        'Panel54
        '
        Me.Panel54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel54.BackgroundImage = CType(resources.GetObject("Panel54.BackgroundImage"), System.Drawing.Image)
        Me.Panel54.Location = New System.Drawing.Point(5, 157)
        Me.Panel54.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(271, 32)
        Me.Panel54.TabIndex = 4
        '
        'Panel55
        '
        Me.Panel55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel55.BackgroundImage = CType(resources.GetObject("Panel55.BackgroundImage"), System.Drawing.Image)
        Me.Panel55.Location = New System.Drawing.Point(5, 195)
        Me.Panel55.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(271, 32)
        Me.Panel55.TabIndex = 5
        '
        'Panel56
        '
        Me.Panel56.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel56.BackgroundImage = CType(resources.GetObject("Panel56.BackgroundImage"), System.Drawing.Image)
        Me.Panel56.Location = New System.Drawing.Point(5, 233)
        Me.Panel56.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(271, 32)
        Me.Panel56.TabIndex = 6
        '
        'Panel57
        '
        Me.Panel57.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel57.BackgroundImage = CType(resources.GetObject("Panel57.BackgroundImage"), System.Drawing.Image)
        Me.Panel57.Location = New System.Drawing.Point(5, 271)
        Me.Panel57.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(271, 32)
        Me.Panel57.TabIndex = 7
        '
        'Panel58
        '
        Me.Panel58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel58.BackgroundImage = CType(resources.GetObject("Panel58.BackgroundImage"), System.Drawing.Image)
        Me.Panel58.Location = New System.Drawing.Point(5, 309)
        Me.Panel58.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(271, 32)
        Me.Panel58.TabIndex = 8
        '
        'Panel59
        '
        Me.Panel59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel59.BackgroundImage = CType(resources.GetObject("Panel59.BackgroundImage"), System.Drawing.Image)
        Me.Panel59.Location = New System.Drawing.Point(5, 347)
        Me.Panel59.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(271, 32)
        Me.Panel59.TabIndex = 9
        '
        'Panel60
        '
        Me.Panel60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel60.BackgroundImage = CType(resources.GetObject("Panel60.BackgroundImage"), System.Drawing.Image)
        Me.Panel60.Location = New System.Drawing.Point(5, 385)
        Me.Panel60.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(271, 32)
        Me.Panel60.TabIndex = 10
        '
        'Panel61
        '
        Me.Panel61.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel61.BackgroundImage = CType(resources.GetObject("Panel61.BackgroundImage"), System.Drawing.Image)
        Me.Panel61.Location = New System.Drawing.Point(5, 423)
        Me.Panel61.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(271, 32)
        Me.Panel61.TabIndex = 11
        '
        'Panel62
        '
        Me.Panel62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel62.BackgroundImage = CType(resources.GetObject("Panel62.BackgroundImage"), System.Drawing.Image)
        Me.Panel62.Location = New System.Drawing.Point(5, 461)
        Me.Panel62.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(271, 32)
        Me.Panel62.TabIndex = 12
        '
        'Panel63
        '
        Me.Panel63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel63.BackgroundImage = CType(resources.GetObject("Panel63.BackgroundImage"), System.Drawing.Image)
        Me.Panel63.Location = New System.Drawing.Point(5, 499)
        Me.Panel63.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(271, 32)
        Me.Panel63.TabIndex = 13
        '
        'Panel64
        '
        Me.Panel64.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel64.BackgroundImage = CType(resources.GetObject("Panel64.BackgroundImage"), System.Drawing.Image)
        Me.Panel64.Location = New System.Drawing.Point(5, 537)
        Me.Panel64.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(271, 32)
        Me.Panel64.TabIndex = 14
        '
        'Panel65
        '
        Me.Panel65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel65.BackgroundImage = CType(resources.GetObject("Panel65.BackgroundImage"), System.Drawing.Image)
        Me.Panel65.Location = New System.Drawing.Point(5, 575)
        Me.Panel65.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(271, 32)
        Me.Panel65.TabIndex = 15
        '
        'Panel66
        '
        Me.Panel66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel66.BackgroundImage = CType(resources.GetObject("Panel66.BackgroundImage"), System.Drawing.Image)
        Me.Panel66.Location = New System.Drawing.Point(5, 613)
        Me.Panel66.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(271, 32)
        Me.Panel66.TabIndex = 16
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel67.BackgroundImage = CType(resources.GetObject("Panel67.BackgroundImage"), System.Drawing.Image)
        Me.Panel67.Location = New System.Drawing.Point(5, 651)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(271, 32)
        Me.Panel67.TabIndex = 17
        '
        'Panel68
        '
        Me.Panel68.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel68.BackgroundImage = CType(resources.GetObject("Panel68.BackgroundImage"), System.Drawing.Image)
        Me.Panel68.Location = New System.Drawing.Point(5, 689)
        Me.Panel68.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(271, 32)
        Me.Panel68.TabIndex = 18
        '
        'Panel69
        '
        Me.Panel69.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel69.BackgroundImage = CType(resources.GetObject("Panel69.BackgroundImage"), System.Drawing.Image)
        Me.Panel69.Location = New System.Drawing.Point(5, 727)
        Me.Panel69.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(271, 32)
        Me.Panel69.TabIndex = 19
        '
        'Panel70
        '
        Me.Panel70.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel70.BackgroundImage = CType(resources.GetObject("Panel70.BackgroundImage"), System.Drawing.Image)
        Me.Panel70.Location = New System.Drawing.Point(5, 765)
        Me.Panel70.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(271, 32)
        Me.Panel70.TabIndex = 20
        '
        'Panel71
        '
        Me.Panel71.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel71.BackgroundImage = CType(resources.GetObject("Panel71.BackgroundImage"), System.Drawing.Image)
        Me.Panel71.Location = New System.Drawing.Point(5, 803)
        Me.Panel71.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(271, 32)
        Me.Panel71.TabIndex = 21
        '
        'Panel72
        '
        Me.Panel72.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel72.BackgroundImage = CType(resources.GetObject("Panel72.BackgroundImage"), System.Drawing.Image)
        Me.Panel72.Location = New System.Drawing.Point(5, 841)
        Me.Panel72.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(271, 32)
        Me.Panel72.TabIndex = 22
        '
        'Panel73
        '
        Me.Panel73.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel73.BackgroundImage = CType(resources.GetObject("Panel73.BackgroundImage"), System.Drawing.Image)
        Me.Panel73.Location = New System.Drawing.Point(5, 879)
        Me.Panel73.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(271, 32)
        Me.Panel73.TabIndex = 23
        '
        'Panel74
        '
        Me.Panel74.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel74.BackgroundImage = CType(resources.GetObject("Panel74.BackgroundImage"), System.Drawing.Image)
        Me.Panel74.Location = New System.Drawing.Point(5, 917)
        Me.Panel74.Margin = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(271, 32)
        Me.Panel74.TabIndex = 24
        '
        'lblVarDel
        '
        Me.lblVarDel.AutoSize = False
        Me.lblVarDel.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.lblVarDel.Location = New System.Drawing.Point(3, 957)
        Me.lblVarDel.Name = "lblVarDel"
        Me.lblVarDel.Size = New System.Drawing.Size(273, 44)
        Me.lblVarDel.StateCommon.ShortText.Color1 = System.Drawing.Color.Red
        Me.lblVarDel.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblVarDel.TabIndex = 27
        Me.lblVarDel.Values.Text = "Odložených položek je příliš mnoho." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nepoužívané položky blokujte" &
    " nebo smažte."
        Me.lblVarDel.Visible = False
        '
        'bgInformaceOPoložce
        '
        Me.bgInformaceOPoložce.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup3, Me.hbtnExport})
        Me.bgInformaceOPoložce.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.bgInformaceOPoložce.Location = New System.Drawing.Point(1, 517)
        Me.bgInformaceOPoložce.Margin = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.bgInformaceOPoložce.MaximumSize = New System.Drawing.Size(964, 225)
        Me.bgInformaceOPoložce.Name = "bgInformaceOPoložce"
        '
        'bgInformaceOPoložce.Panel
        '
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.btnPovolit)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.btnBlokovat)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblFullpath)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonLabel4)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonLabel3)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonLabel2)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.pbExist)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.pbUmístění)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblExistuje)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonDropButton1)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.panOdloženo)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblUmístění)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonLabel1)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.PictureBox1)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblZdrojPoložky)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblClearPath)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.KryptonGroup1)
        Me.bgInformaceOPoložce.Panel.Controls.Add(Me.lblNázev)
        Me.bgInformaceOPoložce.Size = New System.Drawing.Size(909, 163)
        Me.bgInformaceOPoložce.TabIndex = 5
        Me.bgInformaceOPoložce.ValuesPrimary.Heading = "Informace o položce"
        Me.bgInformaceOPoložce.ValuesPrimary.Image = CType(resources.GetObject("bgInformaceOPoložce.ValuesPrimary.Image"), System.Drawing.Image)
        Me.bgInformaceOPoložce.ValuesSecondary.Heading = "Přesnější onformace o položce"
        '
        'ButtonSpecHeaderGroup3
        '
        Me.ButtonSpecHeaderGroup3.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.Container
        Me.ButtonSpecHeaderGroup3.Image = CType(resources.GetObject("ButtonSpecHeaderGroup3.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup3.UniqueName = "804125304DEB4171678D0269417FEF1E"
        '
        'hbtnExport
        '
        Me.hbtnExport.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.RibbonExpand
        Me.hbtnExport.UniqueName = "896D7C2671D34ABCAE93091E44AF04D8"
        Me.hbtnExport.Visible = False
        '
        'btnPovolit
        '
        Me.btnPovolit.Enabled = False
        Me.btnPovolit.Location = New System.Drawing.Point(516, 13)
        Me.btnPovolit.Name = "btnPovolit"
        Me.btnPovolit.Size = New System.Drawing.Size(90, 25)
        Me.btnPovolit.StateCommon.Back.Color2 = System.Drawing.Color.LightGreen
        Me.btnPovolit.TabIndex = 11
        Me.btnPovolit.Values.Text = "Povolit"
        '
        'btnBlokovat
        '
        Me.btnBlokovat.Enabled = False
        Me.btnBlokovat.Location = New System.Drawing.Point(516, 44)
        Me.btnBlokovat.Name = "btnBlokovat"
        Me.btnBlokovat.Size = New System.Drawing.Size(90, 25)
        Me.btnBlokovat.StateCommon.Back.Color2 = System.Drawing.Color.Pink
        Me.btnBlokovat.TabIndex = 12
        Me.btnBlokovat.Values.Text = "Zablokovat"
        '
        'lblFullpath
        '
        Me.lblFullpath.AutoSize = False
        Me.lblFullpath.Location = New System.Drawing.Point(173, 50)
        Me.lblFullpath.Name = "lblFullpath"
        Me.lblFullpath.Size = New System.Drawing.Size(337, 20)
        Me.lblFullpath.TabIndex = 14
        Me.lblFullpath.Values.Text = " "
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(129, 50)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(43, 20)
        Me.KryptonLabel4.TabIndex = 23
        Me.KryptonLabel4.Values.Text = "Cesta:"
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(380, 78)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(54, 20)
        Me.KryptonLabel3.TabIndex = 22
        Me.KryptonLabel3.Values.Text = "Existuje:"
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(231, 78)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(61, 20)
        Me.KryptonLabel2.TabIndex = 21
        Me.KryptonLabel2.Values.Text = "Umístění:"
        '
        'pbExist
        '
        Me.pbExist.BackColor = System.Drawing.Color.White
        Me.pbExist.Image = My.Resources.Resources.FS
        Me.pbExist.Location = New System.Drawing.Point(434, 78)
        Me.pbExist.Name = "pbExist"
        Me.pbExist.Size = New System.Drawing.Size(39, 20)
        Me.pbExist.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbExist.TabIndex = 20
        Me.pbExist.TabStop = False
        '
        'pbUmístění
        '
        Me.pbUmístění.BackColor = System.Drawing.Color.White
        Me.pbUmístění.Image = My.Resources.Resources.NN
        Me.pbUmístění.Location = New System.Drawing.Point(292, 78)
        Me.pbUmístění.Name = "pbUmístění"
        Me.pbUmístění.Size = New System.Drawing.Size(80, 20)
        Me.pbUmístění.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbUmístění.TabIndex = 19
        Me.pbUmístění.TabStop = False
        '
        'lblExistuje
        '
        Me.lblExistuje.Location = New System.Drawing.Point(21, 22)
        Me.lblExistuje.Name = "lblExistuje"
        Me.lblExistuje.Size = New System.Drawing.Size(66, 20)
        Me.lblExistuje.TabIndex = 18
        Me.lblExistuje.Values.Text = "Exist(hide)"
        Me.lblExistuje.Visible = False
        '
        'KryptonDropButton1
        '
        Me.KryptonDropButton1.KryptonContextMenu = Me.cmSpustit
        Me.KryptonDropButton1.Location = New System.Drawing.Point(516, 74)
        Me.KryptonDropButton1.Name = "KryptonDropButton1"
        Me.KryptonDropButton1.Size = New System.Drawing.Size(90, 25)
        Me.KryptonDropButton1.Splitter = False
        Me.KryptonDropButton1.TabIndex = 17
        Me.KryptonDropButton1.Values.Text = "Možnosti"
        '
        'cmSpustit
        '
        Me.cmSpustit.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading3, Me.KryptonContextMenuItems6, Me.KryptonContextMenuHeading1, Me.KryptonContextMenuItems10})
        '
        'KryptonContextMenuHeading3
        '
        Me.KryptonContextMenuHeading3.ExtraText = ""
        Me.KryptonContextMenuHeading3.Text = "Spustit"
        '
        'KryptonContextMenuItems6
        '
        Me.KryptonContextMenuItems6.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiSpustitBP, Me.cmiSpustitSP})
        '
        'cmiSpustitBP
        '
        Me.cmiSpustitBP.Text = "Bez parametru"
        '
        'cmiSpustitSP
        '
        Me.cmiSpustitSP.ExtraText = "(pokud je)"
        Me.cmiSpustitSP.Text = "S parametrem"
        '
        'KryptonContextMenuHeading1
        '
        Me.KryptonContextMenuHeading1.ExtraText = ""
        Me.KryptonContextMenuHeading1.Text = "Smazat"
        '
        'KryptonContextMenuItems10
        '
        Me.KryptonContextMenuItems10.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem2})
        '
        'KryptonContextMenuItem2
        '
        Me.KryptonContextMenuItem2.Text = "Úplně smazat položku"
        '
        'panOdloženo
        '
        Me.panOdloženo.CaptionStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.NormalControl
        Me.panOdloženo.Enabled = False
        Me.panOdloženo.Location = New System.Drawing.Point(613, 5)
        Me.panOdloženo.Name = "panOdloženo"
        '
        'panOdloženo.Panel
        '
        Me.panOdloženo.Panel.Controls.Add(Me.KryptonPanel2)
        Me.panOdloženo.Panel.Controls.Add(Me.btnOpožděníZablokovat)
        Me.panOdloženo.Panel.Controls.Add(Me.lblOpoždění)
        Me.panOdloženo.Panel.Controls.Add(Me.tbOpoždění)
        Me.panOdloženo.Panel.Controls.Add(Me.KryptonButton3)
        Me.panOdloženo.Size = New System.Drawing.Size(291, 98)
        Me.panOdloženo.StateCommon.Back.Color1 = System.Drawing.Color.White
        Me.panOdloženo.TabIndex = 16
        Me.panOdloženo.Text = "Opožděné spouštění"
        Me.panOdloženo.Values.Heading = "Opožděné spouštění"
        '
        'KryptonPanel2
        '
        Me.KryptonPanel2.Controls.Add(Me.KryptonButton1)
        Me.KryptonPanel2.Controls.Add(Me.KryptonLabel5)
        Me.KryptonPanel2.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel2.Name = "KryptonPanel2"
        Me.KryptonPanel2.PanelBackStyle = CType(2, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.KryptonPanel2.Size = New System.Drawing.Size(61, 27)
        Me.KryptonPanel2.TabIndex = 17
        '
        'KryptonButton1
        '
        Me.KryptonButton1.Location = New System.Drawing.Point(74, 48)
        Me.KryptonButton1.Name = "KryptonButton1"
        Me.KryptonButton1.Size = New System.Drawing.Size(139, 25)
        Me.KryptonButton1.TabIndex = 1
        Me.KryptonButton1.Values.Text = "Rozumím, zpřístupnit"
        '
        'KryptonLabel5
        '
        Me.KryptonLabel5.Location = New System.Drawing.Point(7, 6)
        Me.KryptonLabel5.Name = "KryptonLabel5"
        Me.KryptonLabel5.Size = New System.Drawing.Size(221, 36)
        Me.KryptonLabel5.TabIndex = 0
        Me.KryptonLabel5.Values.Text = "Některé programy se nemusí přes tuto " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "funkci spouštět správně."
        '
        'btnOpožděníZablokovat
        '
        Me.btnOpožděníZablokovat.Location = New System.Drawing.Point(4, 48)
        Me.btnOpožděníZablokovat.Name = "btnOpožděníZablokovat"
        Me.btnOpožděníZablokovat.Size = New System.Drawing.Size(90, 25)
        Me.btnOpožděníZablokovat.StateCommon.Back.Color2 = System.Drawing.Color.Pink
        Me.btnOpožděníZablokovat.TabIndex = 16
        Me.btnOpožděníZablokovat.Values.Text = "Zablokovat"
        '
        'lblOpoždění
        '
        Me.lblOpoždění.Location = New System.Drawing.Point(233, 7)
        Me.lblOpoždění.Name = "lblOpoždění"
        Me.lblOpoždění.Size = New System.Drawing.Size(38, 20)
        Me.lblOpoždění.TabIndex = 15
        Me.lblOpoždění.Values.Text = "0 sec"
        '
        'tbOpoždění
        '
        Me.tbOpoždění.BackStyle = CType(20, ComponentFactory.Krypton.Toolkit.PaletteBackStyle)
        Me.tbOpoždění.DrawBackground = True
        Me.tbOpoždění.Location = New System.Drawing.Point(7, 6)
        Me.tbOpoždění.Maximum = 120
        Me.tbOpoždění.Name = "tbOpoždění"
        Me.tbOpoždění.Size = New System.Drawing.Size(220, 20)
        Me.tbOpoždění.TabIndex = 14
        Me.tbOpoždění.TickStyle = System.Windows.Forms.TickStyle.TopLeft
        Me.tbOpoždění.TrackBarSize = ComponentFactory.Krypton.Toolkit.PaletteTrackBarSize.Small
        '
        'KryptonButton3
        '
        Me.KryptonButton3.Location = New System.Drawing.Point(194, 48)
        Me.KryptonButton3.Name = "KryptonButton3"
        Me.KryptonButton3.Size = New System.Drawing.Size(90, 25)
        Me.KryptonButton3.StateCommon.Back.Color2 = System.Drawing.Color.PowderBlue
        Me.KryptonButton3.TabIndex = 13
        Me.KryptonButton3.Values.Text = "Uložit"
        '
        'lblUmístění
        '
        Me.lblUmístění.Location = New System.Drawing.Point(22, 41)
        Me.lblUmístění.Name = "lblUmístění"
        Me.lblUmístění.Size = New System.Drawing.Size(90, 20)
        Me.lblUmístění.TabIndex = 15
        Me.lblUmístění.Values.Text = "Umístění(hide)"
        Me.lblUmístění.Visible = False
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(129, 78)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(36, 20)
        Me.KryptonLabel1.TabIndex = 10
        Me.KryptonLabel1.Values.Text = "Stav:"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Image = My.Resources.Resources.state_N
        Me.PictureBox1.Location = New System.Drawing.Point(165, 78)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(58, 20)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 9
        Me.PictureBox1.TabStop = False
        '
        'lblZdrojPoložky
        '
        Me.lblZdrojPoložky.Location = New System.Drawing.Point(19, 67)
        Me.lblZdrojPoložky.Name = "lblZdrojPoložky"
        Me.lblZdrojPoložky.Size = New System.Drawing.Size(93, 20)
        Me.lblZdrojPoložky.TabIndex = 3
        Me.lblZdrojPoložky.Values.Text = "Povoleno(hide)"
        Me.lblZdrojPoložky.Visible = False
        '
        'lblClearPath
        '
        Me.lblClearPath.Location = New System.Drawing.Point(31, 50)
        Me.lblClearPath.Name = "lblClearPath"
        Me.lblClearPath.Size = New System.Drawing.Size(63, 20)
        Me.lblClearPath.TabIndex = 2
        Me.lblClearPath.UseWaitCursor = True
        Me.lblClearPath.Values.Text = "ClearPath"
        Me.lblClearPath.Visible = False
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Location = New System.Drawing.Point(16, 13)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        Me.KryptonGroup1.Size = New System.Drawing.Size(85, 85)
        Me.KryptonGroup1.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.KryptonGroup1.TabIndex = 1
        '
        'lblNázev
        '
        Me.lblNázev.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.lblNázev.Location = New System.Drawing.Point(129, 13)
        Me.lblNázev.Name = "lblNázev"
        Me.lblNázev.Size = New System.Drawing.Size(166, 29)
        Me.lblNázev.TabIndex = 0
        Me.lblNázev.Values.Image = My.Resources.Resources.E999
        Me.lblNázev.Values.Text = "Název položky"
        '
        'lbBlocked
        '
        Me.lbBlocked.FormattingEnabled = True
        Me.lbBlocked.Location = New System.Drawing.Point(615, 313)
        Me.lbBlocked.Name = "lbBlocked"
        Me.lbBlocked.ScrollAlwaysVisible = True
        Me.lbBlocked.Size = New System.Drawing.Size(120, 30)
        Me.lbBlocked.Sorted = True
        Me.lbBlocked.TabIndex = 3
        Me.lbBlocked.Visible = False
        '
        'KryptonHeaderGroup2
        '
        Me.KryptonHeaderGroup2.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup1, Me.ButtonSpecHeaderGroup2})
        Me.KryptonHeaderGroup2.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.KryptonHeaderGroup2.Location = New System.Drawing.Point(610, 0)
        Me.KryptonHeaderGroup2.Name = "KryptonHeaderGroup2"
        '
        'KryptonHeaderGroup2.Panel
        '
        Me.KryptonHeaderGroup2.Panel.Controls.Add(Me.FlowLayoutPanel1)
        Me.KryptonHeaderGroup2.Size = New System.Drawing.Size(300, 514)
        Me.KryptonHeaderGroup2.StateCommon.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonHeaderGroup2.StateCommon.HeaderSecondary.Back.Color2 = System.Drawing.Color.Pink
        Me.KryptonHeaderGroup2.TabIndex = 4
        Me.KryptonHeaderGroup2.ValuesPrimary.Heading = "Blokované položky"
        Me.KryptonHeaderGroup2.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup2.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup2.ValuesSecondary.Heading = "Vyřazené položky z automatického spouštění"
        '
        'ButtonSpecHeaderGroup1
        '
        Me.ButtonSpecHeaderGroup1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.Container
        Me.ButtonSpecHeaderGroup1.Image = CType(resources.GetObject("ButtonSpecHeaderGroup1.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup1.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.FormMin
        Me.ButtonSpecHeaderGroup1.UniqueName = "FD2B460E7D514D1E619C5895F1640CFE"
        '
        'ButtonSpecHeaderGroup2
        '
        Me.ButtonSpecHeaderGroup2.Text = "Načíst znovu"
        Me.ButtonSpecHeaderGroup2.UniqueName = "7E3991FDC001400CA78EEE2FB6A390C4"
        Me.ButtonSpecHeaderGroup2.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel25)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel26)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel27)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel28)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel29)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel30)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel31)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel32)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel33)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel34)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel35)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel36)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel37)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel38)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel39)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel40)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel41)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel42)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel43)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel44)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel45)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel46)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel47)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel48)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel49)
        Me.FlowLayoutPanel1.Controls.Add(Me.lblVarBlo)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(298, 460)
        Me.FlowLayoutPanel1.TabIndex = 13
        '
        'Panel25
        '
        Me.Panel25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel25.BackgroundImage = CType(resources.GetObject("Panel25.BackgroundImage"), System.Drawing.Image)
        Me.Panel25.Location = New System.Drawing.Point(5, 5)
        Me.Panel25.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(271, 32)
        Me.Panel25.TabIndex = 0
        '
        'Panel26
        '
        Me.Panel26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel26.BackgroundImage = CType(resources.GetObject("Panel26.BackgroundImage"), System.Drawing.Image)
        Me.Panel26.Location = New System.Drawing.Point(5, 43)
        Me.Panel26.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(271, 32)
        Me.Panel26.TabIndex = 1
        '
        'Panel27
        '
        Me.Panel27.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel27.BackgroundImage = CType(resources.GetObject("Panel27.BackgroundImage"), System.Drawing.Image)
        Me.Panel27.Location = New System.Drawing.Point(5, 81)
        Me.Panel27.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(271, 32)
        Me.Panel27.TabIndex = 2
        '
        'Panel28
        '
        Me.Panel28.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel28.BackgroundImage = CType(resources.GetObject("Panel28.BackgroundImage"), System.Drawing.Image)
        Me.Panel28.Location = New System.Drawing.Point(5, 119)
        Me.Panel28.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(271, 32)
        Me.Panel28.TabIndex = 3
        '
        'Panel29
        '
        Me.Panel29.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel29.BackgroundImage = CType(resources.GetObject("Panel29.BackgroundImage"), System.Drawing.Image)
        Me.Panel29.Location = New System.Drawing.Point(5, 157)
        Me.Panel29.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(271, 32)
        Me.Panel29.TabIndex = 4
        '
        'Panel30
        '
        Me.Panel30.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel30.BackgroundImage = CType(resources.GetObject("Panel30.BackgroundImage"), System.Drawing.Image)
        Me.Panel30.Location = New System.Drawing.Point(5, 195)
        Me.Panel30.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(271, 32)
        Me.Panel30.TabIndex = 5
        '
        'Panel31
        '
        Me.Panel31.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel31.BackgroundImage = CType(resources.GetObject("Panel31.BackgroundImage"), System.Drawing.Image)
        Me.Panel31.Location = New System.Drawing.Point(5, 233)
        Me.Panel31.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(271, 32)
        Me.Panel31.TabIndex = 6
        '
        'Panel32
        '
        Me.Panel32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel32.BackgroundImage = CType(resources.GetObject("Panel32.BackgroundImage"), System.Drawing.Image)
        Me.Panel32.Location = New System.Drawing.Point(5, 271)
        Me.Panel32.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(271, 32)
        Me.Panel32.TabIndex = 7
        '
        'Panel33
        '
        Me.Panel33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel33.BackgroundImage = CType(resources.GetObject("Panel33.BackgroundImage"), System.Drawing.Image)
        Me.Panel33.Location = New System.Drawing.Point(5, 309)
        Me.Panel33.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(271, 32)
        Me.Panel33.TabIndex = 8
        '
        'Panel34
        '
        Me.Panel34.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel34.BackgroundImage = CType(resources.GetObject("Panel34.BackgroundImage"), System.Drawing.Image)
        Me.Panel34.Location = New System.Drawing.Point(5, 347)
        Me.Panel34.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(271, 32)
        Me.Panel34.TabIndex = 9
        '
        'Panel35
        '
        Me.Panel35.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel35.BackgroundImage = CType(resources.GetObject("Panel35.BackgroundImage"), System.Drawing.Image)
        Me.Panel35.Location = New System.Drawing.Point(5, 385)
        Me.Panel35.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(271, 32)
        Me.Panel35.TabIndex = 10
        '
        'Panel36
        '
        Me.Panel36.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel36.BackgroundImage = CType(resources.GetObject("Panel36.BackgroundImage"), System.Drawing.Image)
        Me.Panel36.Location = New System.Drawing.Point(5, 423)
        Me.Panel36.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(271, 32)
        Me.Panel36.TabIndex = 11
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel37.BackgroundImage = CType(resources.GetObject("Panel37.BackgroundImage"), System.Drawing.Image)
        Me.Panel37.Location = New System.Drawing.Point(5, 461)
        Me.Panel37.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(271, 32)
        Me.Panel37.TabIndex = 12
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel38.BackgroundImage = CType(resources.GetObject("Panel38.BackgroundImage"), System.Drawing.Image)
        Me.Panel38.Location = New System.Drawing.Point(5, 499)
        Me.Panel38.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(271, 32)
        Me.Panel38.TabIndex = 13
        '
        'Panel39
        '
        Me.Panel39.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel39.BackgroundImage = CType(resources.GetObject("Panel39.BackgroundImage"), System.Drawing.Image)
        Me.Panel39.Location = New System.Drawing.Point(5, 537)
        Me.Panel39.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(271, 32)
        Me.Panel39.TabIndex = 14
        '
        'Panel40
        '
        Me.Panel40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel40.BackgroundImage = CType(resources.GetObject("Panel40.BackgroundImage"), System.Drawing.Image)
        Me.Panel40.Location = New System.Drawing.Point(5, 575)
        Me.Panel40.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(271, 32)
        Me.Panel40.TabIndex = 15
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel41.BackgroundImage = CType(resources.GetObject("Panel41.BackgroundImage"), System.Drawing.Image)
        Me.Panel41.Location = New System.Drawing.Point(5, 613)
        Me.Panel41.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(271, 32)
        Me.Panel41.TabIndex = 16
        '
        'Panel42
        '
        Me.Panel42.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel42.BackgroundImage = CType(resources.GetObject("Panel42.BackgroundImage"), System.Drawing.Image)
        Me.Panel42.Location = New System.Drawing.Point(5, 651)
        Me.Panel42.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(271, 32)
        Me.Panel42.TabIndex = 17
        '
        'Panel43
        '
        Me.Panel43.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel43.BackgroundImage = CType(resources.GetObject("Panel43.BackgroundImage"), System.Drawing.Image)
        Me.Panel43.Location = New System.Drawing.Point(5, 689)
        Me.Panel43.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(271, 32)
        Me.Panel43.TabIndex = 18
        '
        'Panel44
        '
        Me.Panel44.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel44.BackgroundImage = CType(resources.GetObject("Panel44.BackgroundImage"), System.Drawing.Image)
        Me.Panel44.Location = New System.Drawing.Point(5, 727)
        Me.Panel44.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(271, 32)
        Me.Panel44.TabIndex = 19
        '
        'Panel45
        '
        Me.Panel45.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel45.BackgroundImage = CType(resources.GetObject("Panel45.BackgroundImage"), System.Drawing.Image)
        Me.Panel45.Location = New System.Drawing.Point(5, 765)
        Me.Panel45.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(271, 32)
        Me.Panel45.TabIndex = 20
        '
        'Panel46
        '
        Me.Panel46.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel46.BackgroundImage = CType(resources.GetObject("Panel46.BackgroundImage"), System.Drawing.Image)
        Me.Panel46.Location = New System.Drawing.Point(5, 803)
        Me.Panel46.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(271, 32)
        Me.Panel46.TabIndex = 21
        '
        'Panel47
        '
        Me.Panel47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel47.BackgroundImage = CType(resources.GetObject("Panel47.BackgroundImage"), System.Drawing.Image)
        Me.Panel47.Location = New System.Drawing.Point(5, 841)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(271, 32)
        Me.Panel47.TabIndex = 22
        '
        'Panel48
        '
        Me.Panel48.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel48.BackgroundImage = CType(resources.GetObject("Panel48.BackgroundImage"), System.Drawing.Image)
        Me.Panel48.Location = New System.Drawing.Point(5, 879)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(271, 32)
        Me.Panel48.TabIndex = 23
        '
        'Panel49
        '
        Me.Panel49.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel49.BackgroundImage = CType(resources.GetObject("Panel49.BackgroundImage"), System.Drawing.Image)
        Me.Panel49.Location = New System.Drawing.Point(5, 917)
        Me.Panel49.Margin = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(271, 32)
        Me.Panel49.TabIndex = 24
        '
        'lblVarBlo
        '
        Me.lblVarBlo.AutoSize = False
        Me.lblVarBlo.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.lblVarBlo.Location = New System.Drawing.Point(3, 957)
        Me.lblVarBlo.Name = "lblVarBlo"
        Me.lblVarBlo.Size = New System.Drawing.Size(273, 44)
        Me.lblVarBlo.StateCommon.ShortText.Color1 = System.Drawing.Color.Red
        Me.lblVarBlo.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblVarBlo.TabIndex = 28
        Me.lblVarBlo.Values.Text = "Blokovaných položek je příliš mnoho." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nepoužívané položky prosím smažte." &
    ""
        Me.lblVarBlo.Visible = False
        '
        'lbSeznam
        '
        Me.lbSeznam.FormattingEnabled = True
        Me.lbSeznam.Location = New System.Drawing.Point(180, 311)
        Me.lbSeznam.Name = "lbSeznam"
        Me.lbSeznam.ScrollAlwaysVisible = True
        Me.lbSeznam.Size = New System.Drawing.Size(120, 30)
        Me.lbSeznam.Sorted = True
        Me.lbSeznam.TabIndex = 2
        Me.lbSeznam.Visible = False
        '
        'KryptonHeaderGroup1
        '
        Me.KryptonHeaderGroup1.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecHeaderGroup() {Me.ButtonSpecHeaderGroup51, Me.ButtonSpecHeaderGroup4})
        Me.KryptonHeaderGroup1.HeaderPositionSecondary = ComponentFactory.Krypton.Toolkit.VisualOrientation.Top
        Me.KryptonHeaderGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonHeaderGroup1.Name = "KryptonHeaderGroup1"
        '
        'KryptonHeaderGroup1.Panel
        '
        Me.KryptonHeaderGroup1.Panel.Controls.Add(Me.FlowLayoutPanel2)
        Me.KryptonHeaderGroup1.Size = New System.Drawing.Size(300, 514)
        Me.KryptonHeaderGroup1.StateCommon.HeaderPrimary.Border.DrawBorders = CType((((ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Top Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Bottom) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Left) _
            Or ComponentFactory.Krypton.Toolkit.PaletteDrawBorders.Right), ComponentFactory.Krypton.Toolkit.PaletteDrawBorders)
        Me.KryptonHeaderGroup1.StateCommon.HeaderSecondary.Back.Color2 = System.Drawing.Color.LightGreen
        Me.KryptonHeaderGroup1.TabIndex = 1
        Me.KryptonHeaderGroup1.ValuesPrimary.Heading = "Povolené položky"
        Me.KryptonHeaderGroup1.ValuesPrimary.Image = CType(resources.GetObject("KryptonHeaderGroup1.ValuesPrimary.Image"), System.Drawing.Image)
        Me.KryptonHeaderGroup1.ValuesSecondary.Heading = "Zobrazené položky se spouští při startu počítače"
        '
        'ButtonSpecHeaderGroup51
        '
        Me.ButtonSpecHeaderGroup51.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.Container
        Me.ButtonSpecHeaderGroup51.Image = CType(resources.GetObject("ButtonSpecHeaderGroup51.Image"), System.Drawing.Image)
        Me.ButtonSpecHeaderGroup51.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.FormMin
        Me.ButtonSpecHeaderGroup51.UniqueName = "FD2B460E7D514D1E619C5895F1640CFE"
        '
        'ButtonSpecHeaderGroup4
        '
        Me.ButtonSpecHeaderGroup4.Text = "Načíst znovu"
        Me.ButtonSpecHeaderGroup4.UniqueName = "7E3991FDC001400CA78EEE2FB6A390C4"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoScroll = True
        Me.FlowLayoutPanel2.BackColor = System.Drawing.Color.White
        Me.FlowLayoutPanel2.Controls.Add(Me.gp001)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel11)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel12)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel13)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel14)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel15)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel16)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel17)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel18)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel19)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel20)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel21)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel22)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel23)
        Me.FlowLayoutPanel2.Controls.Add(Me.Panel24)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblVarAll)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(298, 460)
        Me.FlowLayoutPanel2.TabIndex = 13
        '
        'gp001
        '
        Me.gp001.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gp001.BackgroundImage = CType(resources.GetObject("gp001.BackgroundImage"), System.Drawing.Image)
        Me.gp001.Location = New System.Drawing.Point(5, 5)
        Me.gp001.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.gp001.Name = "gp001"
        Me.gp001.Size = New System.Drawing.Size(271, 32)
        Me.gp001.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.Location = New System.Drawing.Point(5, 43)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(271, 32)
        Me.Panel1.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BackgroundImage = CType(resources.GetObject("Panel2.BackgroundImage"), System.Drawing.Image)
        Me.Panel2.Location = New System.Drawing.Point(5, 81)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(271, 32)
        Me.Panel2.TabIndex = 2
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel3.BackgroundImage = CType(resources.GetObject("Panel3.BackgroundImage"), System.Drawing.Image)
        Me.Panel3.Location = New System.Drawing.Point(5, 119)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(271, 32)
        Me.Panel3.TabIndex = 3
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.BackgroundImage = CType(resources.GetObject("Panel4.BackgroundImage"), System.Drawing.Image)
        Me.Panel4.Location = New System.Drawing.Point(5, 157)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(271, 32)
        Me.Panel4.TabIndex = 4
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel5.BackgroundImage = CType(resources.GetObject("Panel5.BackgroundImage"), System.Drawing.Image)
        Me.Panel5.Location = New System.Drawing.Point(5, 195)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(271, 32)
        Me.Panel5.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.BackgroundImage = CType(resources.GetObject("Panel6.BackgroundImage"), System.Drawing.Image)
        Me.Panel6.Location = New System.Drawing.Point(5, 233)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(271, 32)
        Me.Panel6.TabIndex = 6
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel7.BackgroundImage = CType(resources.GetObject("Panel7.BackgroundImage"), System.Drawing.Image)
        Me.Panel7.Location = New System.Drawing.Point(5, 271)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(271, 32)
        Me.Panel7.TabIndex = 7
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel8.BackgroundImage = CType(resources.GetObject("Panel8.BackgroundImage"), System.Drawing.Image)
        Me.Panel8.Location = New System.Drawing.Point(5, 309)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(271, 32)
        Me.Panel8.TabIndex = 8
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel9.BackgroundImage = CType(resources.GetObject("Panel9.BackgroundImage"), System.Drawing.Image)
        Me.Panel9.Location = New System.Drawing.Point(5, 347)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(271, 32)
        Me.Panel9.TabIndex = 9
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel10.BackgroundImage = CType(resources.GetObject("Panel10.BackgroundImage"), System.Drawing.Image)
        Me.Panel10.Location = New System.Drawing.Point(5, 385)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(271, 32)
        Me.Panel10.TabIndex = 10
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel11.BackgroundImage = CType(resources.GetObject("Panel11.BackgroundImage"), System.Drawing.Image)
        Me.Panel11.Location = New System.Drawing.Point(5, 423)
        Me.Panel11.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(271, 32)
        Me.Panel11.TabIndex = 11
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel12.BackgroundImage = CType(resources.GetObject("Panel12.BackgroundImage"), System.Drawing.Image)
        Me.Panel12.Location = New System.Drawing.Point(5, 461)
        Me.Panel12.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(271, 32)
        Me.Panel12.TabIndex = 12
        '
        'Panel13
        '
        Me.Panel13.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel13.BackgroundImage = CType(resources.GetObject("Panel13.BackgroundImage"), System.Drawing.Image)
        Me.Panel13.Location = New System.Drawing.Point(5, 499)
        Me.Panel13.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(271, 32)
        Me.Panel13.TabIndex = 13
        '
        'Panel14
        '
        Me.Panel14.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel14.BackgroundImage = CType(resources.GetObject("Panel14.BackgroundImage"), System.Drawing.Image)
        Me.Panel14.Location = New System.Drawing.Point(5, 537)
        Me.Panel14.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(271, 32)
        Me.Panel14.TabIndex = 14
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel15.BackgroundImage = CType(resources.GetObject("Panel15.BackgroundImage"), System.Drawing.Image)
        Me.Panel15.Location = New System.Drawing.Point(5, 575)
        Me.Panel15.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(271, 32)
        Me.Panel15.TabIndex = 15
        '
        'Panel16
        '
        Me.Panel16.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel16.BackgroundImage = CType(resources.GetObject("Panel16.BackgroundImage"), System.Drawing.Image)
        Me.Panel16.Location = New System.Drawing.Point(5, 613)
        Me.Panel16.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(271, 32)
        Me.Panel16.TabIndex = 16
        '
        'Panel17
        '
        Me.Panel17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel17.BackgroundImage = CType(resources.GetObject("Panel17.BackgroundImage"), System.Drawing.Image)
        Me.Panel17.Location = New System.Drawing.Point(5, 651)
        Me.Panel17.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(271, 32)
        Me.Panel17.TabIndex = 17
        '
        'Panel18
        '
        Me.Panel18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel18.BackgroundImage = CType(resources.GetObject("Panel18.BackgroundImage"), System.Drawing.Image)
        Me.Panel18.Location = New System.Drawing.Point(5, 689)
        Me.Panel18.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(271, 32)
        Me.Panel18.TabIndex = 18
        '
        'Panel19
        '
        Me.Panel19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel19.BackgroundImage = CType(resources.GetObject("Panel19.BackgroundImage"), System.Drawing.Image)
        Me.Panel19.Location = New System.Drawing.Point(5, 727)
        Me.Panel19.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(271, 32)
        Me.Panel19.TabIndex = 19
        '
        'Panel20
        '
        Me.Panel20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel20.BackgroundImage = CType(resources.GetObject("Panel20.BackgroundImage"), System.Drawing.Image)
        Me.Panel20.Location = New System.Drawing.Point(5, 765)
        Me.Panel20.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(271, 32)
        Me.Panel20.TabIndex = 20
        '
        'Panel21
        '
        Me.Panel21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel21.BackgroundImage = CType(resources.GetObject("Panel21.BackgroundImage"), System.Drawing.Image)
        Me.Panel21.Location = New System.Drawing.Point(5, 803)
        Me.Panel21.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(271, 32)
        Me.Panel21.TabIndex = 21
        '
        'Panel22
        '
        Me.Panel22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel22.BackgroundImage = CType(resources.GetObject("Panel22.BackgroundImage"), System.Drawing.Image)
        Me.Panel22.Location = New System.Drawing.Point(5, 841)
        Me.Panel22.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(271, 32)
        Me.Panel22.TabIndex = 22
        '
        'Panel23
        '
        Me.Panel23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel23.BackgroundImage = CType(resources.GetObject("Panel23.BackgroundImage"), System.Drawing.Image)
        Me.Panel23.Location = New System.Drawing.Point(5, 879)
        Me.Panel23.Margin = New System.Windows.Forms.Padding(5, 5, 0, 1)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(271, 32)
        Me.Panel23.TabIndex = 23
        '
        'Panel24
        '
        Me.Panel24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel24.BackgroundImage = CType(resources.GetObject("Panel24.BackgroundImage"), System.Drawing.Image)
        Me.Panel24.Location = New System.Drawing.Point(5, 917)
        Me.Panel24.Margin = New System.Windows.Forms.Padding(5, 5, 0, 5)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(271, 32)
        Me.Panel24.TabIndex = 24
        '
        'lblVarAll
        '
        Me.lblVarAll.AutoSize = False
        Me.lblVarAll.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.lblVarAll.Location = New System.Drawing.Point(3, 957)
        Me.lblVarAll.Name = "lblVarAll"
        Me.lblVarAll.Size = New System.Drawing.Size(273, 44)
        Me.lblVarAll.StateCommon.ShortText.Color1 = System.Drawing.Color.Red
        Me.lblVarAll.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblVarAll.TabIndex = 28
        Me.lblVarAll.Values.Text = "Povolených položek je příliš mnoho." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Nepoužívané položky blokujte" &
    " nebo smažte."
        Me.lblVarAll.Visible = False
        '
        'KryptonManager1
        '
        Me.KryptonManager1.GlobalPalette = Me.KryptonPalette1
        Me.KryptonManager1.GlobalPaletteMode = ComponentFactory.Krypton.Toolkit.PaletteModeManager.Custom
        Me.KryptonManager1.GlobalStrings.No = "Ne"
        Me.KryptonManager1.GlobalStrings.Yes = "Ano"
        '
        'KryptonPalette1
        '
        Me.KryptonPalette1.ButtonStyles.ButtonCustom1.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.KryptonPalette1.ButtonStyles.ButtonCustom2.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.KryptonPalette1.ButtonStyles.ButtonCustom3.StateCommon.Back.Color1 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        '
        'niNotify
        '
        Me.niNotify.Icon = CType(resources.GetObject("niNotify.Icon"), System.Drawing.Icon)
        Me.niNotify.Text = "Gold__StartupControl_3"
        '
        'timNeaktivováno
        '
        Me.timNeaktivováno.Interval = 1000
        '
        'KryptonContextMenuItems9
        '
        Me.KryptonContextMenuItems9.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuItem1})
        '
        'KryptonContextMenuItem1
        '
        Me.KryptonContextMenuItem1.Text = "Menu Item"
        '
        'myGoldMenuButton
        '
        Me.myGoldMenuButton.AllowInheritExtraText = False
        Me.myGoldMenuButton.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.myGoldMenuButton.Image = CType(resources.GetObject("myGoldMenuButton.Image"), System.Drawing.Image)
        Me.myGoldMenuButton.KryptonContextMenu = Me.myGoldKontextMenu
        Me.myGoldMenuButton.UniqueName = "B2F38DC7D0CA48D1C49FBD3417C79BC5"
        '
        'HbtnNeaktivováno
        '
        Me.HbtnNeaktivováno.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.HbtnNeaktivováno.Image = CType(resources.GetObject("HbtnNeaktivováno.Image"), System.Drawing.Image)
        Me.HbtnNeaktivováno.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Custom3
        Me.HbtnNeaktivováno.Text = "Neaktivováno, počkejte prosím... 20"
        Me.HbtnNeaktivováno.UniqueName = "4892C02E081D4EC508AB9EB7CC079D33"
        Me.HbtnNeaktivováno.Visible = False
        '
        'HbtnAktivace
        '
        Me.HbtnAktivace.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.HbtnAktivace.Image = CType(resources.GetObject("HbtnAktivace.Image"), System.Drawing.Image)
        Me.HbtnAktivace.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Custom2
        Me.HbtnAktivace.Text = "Aktivace"
        Me.HbtnAktivace.UniqueName = "C20B53B22CAA4611159B6E964BCBB173"
        Me.HbtnAktivace.Visible = False
        '
        'HbtnAktualizace
        '
        Me.HbtnAktualizace.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.HbtnAktualizace.Image = CType(resources.GetObject("HbtnAktualizace.Image"), System.Drawing.Image)
        Me.HbtnAktualizace.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Custom2
        Me.HbtnAktualizace.Text = "Aktualizace"
        Me.HbtnAktualizace.UniqueName = "30DE5F4614F446CF7C84C09335C43385"
        Me.HbtnAktualizace.Visible = False
        '
        'HbtnAktualNelze
        '
        Me.HbtnAktualNelze.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.False
        Me.HbtnAktualNelze.Image = CType(resources.GetObject("HbtnAktualNelze.Image"), System.Drawing.Image)
        Me.HbtnAktualNelze.Style = ComponentFactory.Krypton.Toolkit.PaletteButtonStyle.Custom3
        Me.HbtnAktualNelze.Text = "Aktualizace"
        Me.HbtnAktualNelze.UniqueName = "28A6118D53E747157692099DBF170230"
        Me.HbtnAktualNelze.Visible = False
        '
        'rtb
        '
        Me.rtb.BackColor = System.Drawing.Color.White
        Me.rtb.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtb.Location = New System.Drawing.Point(0, 2)
        Me.rtb.Name = "rtb"
        Me.rtb.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.rtb.Size = New System.Drawing.Size(63, 12)
        Me.rtb.TabIndex = 2
        Me.rtb.Text = ""
        Me.rtb.Visible = False
        '
        'hbtnHelp
        '
        Me.hbtnHelp.Image = CType(resources.GetObject("hbtnHelp.Image"), System.Drawing.Image)
        Me.hbtnHelp.UniqueName = "F00FBE591CA8425918A0DBD8B9DEBD27"
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Location = New System.Drawing.Point(0, 53)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.KryptonLabel14)
        Me.KryptonGroup2.Size = New System.Drawing.Size(37, 23)
        Me.KryptonGroup2.TabIndex = 9
        Me.KryptonGroup2.Visible = False
        '
        'KryptonLabel14
        '
        Me.KryptonLabel14.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.ItalicControl
        Me.KryptonLabel14.Location = New System.Drawing.Point(21, 211)
        Me.KryptonLabel14.Name = "KryptonLabel14"
        Me.KryptonLabel14.Size = New System.Drawing.Size(257, 36)
        Me.KryptonLabel14.TabIndex = 0
        Me.KryptonLabel14.Values.Text = "Program je neaktivován," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "vyčkejte prosím pro zpřístupnění tohoto p" &
    "rvku."
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.myGoldMenuButton, Me.HbtnNeaktivováno, Me.HbtnAktivace, Me.HbtnAktualizace, Me.HbtnAktualNelze, Me.hbtnHelp})
        Me.ClientSize = New System.Drawing.Size(913, 680)
        Me.Controls.Add(Me.rtb)
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(929, 718)
        Me.MinimumSize = New System.Drawing.Size(929, 718)
        Me.Name = "Form1"
        Me.ShowIcon = False
        Me.Text = "Gold! StartupControl 3"
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonHeaderGroup3.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup3.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.bgInformaceOPoložce.Panel.ResumeLayout(False)
        Me.bgInformaceOPoložce.Panel.PerformLayout()
        CType(Me.bgInformaceOPoložce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.bgInformaceOPoložce.ResumeLayout(False)
        CType(Me.pbExist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbUmístění, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panOdloženo.Panel.ResumeLayout(False)
        Me.panOdloženo.Panel.PerformLayout()
        CType(Me.panOdloženo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panOdloženo.ResumeLayout(False)
        CType(Me.KryptonPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel2.ResumeLayout(False)
        Me.KryptonPanel2.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        Me.KryptonHeaderGroup2.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup2.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.KryptonHeaderGroup1.Panel.ResumeLayout(False)
        CType(Me.KryptonHeaderGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonHeaderGroup1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        Me.KryptonGroup2.Panel.PerformLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
