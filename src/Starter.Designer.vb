<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Starter
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Starter))
        Me.KryptonPanel1 = New ComponentFactory.Krypton.Toolkit.KryptonPanel()
        Me.KryptonGroup3 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblChyba = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup5 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel4 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblSekunda = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup2 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.gbPříštíPlus1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.gbPříštíPlus = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.gbPříští = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.KryptonGroup1 = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.KryptonLabel3 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.gbSpouští = New ComponentFactory.Krypton.Toolkit.KryptonGroup()
        Me.lblNázev = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.lbDelay = New System.Windows.Forms.ListBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonSpecAny1 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.myGoldKontextMenu = New ComponentFactory.Krypton.Toolkit.KryptonContextMenu()
        Me.KryptonContextMenuHeading2 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading()
        Me.KryptonContextMenuItems4 = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems()
        Me.cmiSpustitHlavníProgram = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiPřerušitSpouštění = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.cmiZavřít = New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem()
        Me.ButtonSpecAny2 = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonPanel1.SuspendLayout()
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup3.Panel.SuspendLayout()
        Me.KryptonGroup3.SuspendLayout()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup5.Panel.SuspendLayout()
        Me.KryptonGroup5.SuspendLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup2.Panel.SuspendLayout()
        Me.KryptonGroup2.SuspendLayout()
        CType(Me.gbPříštíPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPříštíPlus1.SuspendLayout()
        CType(Me.gbPříštíPlus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPříštíPlus.SuspendLayout()
        CType(Me.gbPříští, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbPříští.SuspendLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.KryptonGroup1.Panel.SuspendLayout()
        Me.KryptonGroup1.SuspendLayout()
        CType(Me.gbSpouští, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbSpouští.SuspendLayout()
        Me.SuspendLayout()
        '
        'KryptonPanel1
        '
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup3)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup5)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup2)
        Me.KryptonPanel1.Controls.Add(Me.KryptonLabel1)
        Me.KryptonPanel1.Controls.Add(Me.KryptonGroup1)
        Me.KryptonPanel1.Controls.Add(Me.ListBox1)
        Me.KryptonPanel1.Controls.Add(Me.lbDelay)
        Me.KryptonPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.KryptonPanel1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonPanel1.Name = "KryptonPanel1"
        Me.KryptonPanel1.Size = New System.Drawing.Size(322, 136)
        Me.KryptonPanel1.TabIndex = 0
        '
        'KryptonGroup3
        '
        Me.KryptonGroup3.Location = New System.Drawing.Point(61, 106)
        Me.KryptonGroup3.Name = "KryptonGroup3"
        '
        'KryptonGroup3.Panel
        '
        Me.KryptonGroup3.Panel.Controls.Add(Me.lblChyba)
        Me.KryptonGroup3.Size = New System.Drawing.Size(262, 29)
        Me.KryptonGroup3.TabIndex = 11
        '
        'lblChyba
        '
        Me.lblChyba.AutoSize = False
        Me.lblChyba.Location = New System.Drawing.Point(10, 3)
        Me.lblChyba.Name = "lblChyba"
        Me.lblChyba.Size = New System.Drawing.Size(241, 20)
        Me.lblChyba.TabIndex = 7
        Me.lblChyba.Values.Text = "Zpráva"
        '
        'KryptonGroup5
        '
        Me.KryptonGroup5.Location = New System.Drawing.Point(268, 0)
        Me.KryptonGroup5.Name = "KryptonGroup5"
        '
        'KryptonGroup5.Panel
        '
        Me.KryptonGroup5.Panel.Controls.Add(Me.KryptonLabel4)
        Me.KryptonGroup5.Panel.Controls.Add(Me.lblSekunda)
        Me.KryptonGroup5.Size = New System.Drawing.Size(55, 106)
        Me.KryptonGroup5.TabIndex = 10
        '
        'KryptonLabel4
        '
        Me.KryptonLabel4.Location = New System.Drawing.Point(3, 3)
        Me.KryptonLabel4.Name = "KryptonLabel4"
        Me.KryptonLabel4.Size = New System.Drawing.Size(30, 20)
        Me.KryptonLabel4.TabIndex = 10
        Me.KryptonLabel4.Values.Text = "Čas"
        '
        'lblSekunda
        '
        Me.lblSekunda.AutoSize = False
        Me.lblSekunda.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSekunda.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.lblSekunda.Location = New System.Drawing.Point(0, 43)
        Me.lblSekunda.Name = "lblSekunda"
        Me.lblSekunda.Size = New System.Drawing.Size(53, 61)
        Me.lblSekunda.StateCommon.ShortText.TextH = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Center
        Me.lblSekunda.StateCommon.ShortText.TextV = ComponentFactory.Krypton.Toolkit.PaletteRelativeAlign.Near
        Me.lblSekunda.TabIndex = 3
        Me.lblSekunda.Values.Text = "-3"
        '
        'KryptonGroup2
        '
        Me.KryptonGroup2.Location = New System.Drawing.Point(61, 68)
        Me.KryptonGroup2.Name = "KryptonGroup2"
        '
        'KryptonGroup2.Panel
        '
        Me.KryptonGroup2.Panel.Controls.Add(Me.KryptonLabel2)
        Me.KryptonGroup2.Panel.Controls.Add(Me.gbPříštíPlus1)
        Me.KryptonGroup2.Panel.Controls.Add(Me.gbPříštíPlus)
        Me.KryptonGroup2.Panel.Controls.Add(Me.gbPříští)
        Me.KryptonGroup2.Size = New System.Drawing.Size(206, 38)
        Me.KryptonGroup2.TabIndex = 9
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(9, 8)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Size = New System.Drawing.Size(64, 20)
        Me.KryptonLabel2.TabIndex = 8
        Me.KryptonLabel2.Values.Text = "Následuje"
        '
        'gbPříštíPlus1
        '
        Me.gbPříštíPlus1.Location = New System.Drawing.Point(170, 3)
        Me.gbPříštíPlus1.Name = "gbPříštíPlus1"
        Me.gbPříštíPlus1.Size = New System.Drawing.Size(30, 30)
        Me.gbPříštíPlus1.StateCommon.Back.Image = My.Resources.Resources.point_header
        Me.gbPříštíPlus1.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.gbPříštíPlus1.TabIndex = 7
        '
        'gbPříštíPlus
        '
        Me.gbPříštíPlus.Location = New System.Drawing.Point(137, 3)
        Me.gbPříštíPlus.Name = "gbPříštíPlus"
        Me.gbPříštíPlus.Size = New System.Drawing.Size(30, 30)
        Me.gbPříštíPlus.StateCommon.Back.Image = My.Resources.Resources.point_header
        Me.gbPříštíPlus.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.gbPříštíPlus.TabIndex = 6
        '
        'gbPříští
        '
        Me.gbPříští.Location = New System.Drawing.Point(104, 3)
        Me.gbPříští.Name = "gbPříští"
        Me.gbPříští.Size = New System.Drawing.Size(30, 30)
        Me.gbPříští.StateCommon.Back.Image = My.Resources.Resources.point_header
        Me.gbPříští.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.gbPříští.TabIndex = 5
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(87, 163)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Size = New System.Drawing.Size(89, 20)
        Me.KryptonLabel1.TabIndex = 4
        Me.KryptonLabel1.Values.Text = "KryptonLabel1"
        Me.KryptonLabel1.Visible = False
        '
        'KryptonGroup1
        '
        Me.KryptonGroup1.Location = New System.Drawing.Point(0, 0)
        Me.KryptonGroup1.Name = "KryptonGroup1"
        '
        'KryptonGroup1.Panel
        '
        Me.KryptonGroup1.Panel.Controls.Add(Me.KryptonLabel3)
        Me.KryptonGroup1.Panel.Controls.Add(Me.gbSpouští)
        Me.KryptonGroup1.Panel.Controls.Add(Me.lblNázev)
        Me.KryptonGroup1.Size = New System.Drawing.Size(267, 68)
        Me.KryptonGroup1.TabIndex = 8
        '
        'KryptonLabel3
        '
        Me.KryptonLabel3.Location = New System.Drawing.Point(69, 3)
        Me.KryptonLabel3.Name = "KryptonLabel3"
        Me.KryptonLabel3.Size = New System.Drawing.Size(120, 20)
        Me.KryptonLabel3.TabIndex = 9
        Me.KryptonLabel3.Values.Text = "Naposledy spuštěný"
        '
        'gbSpouští
        '
        Me.gbSpouští.Location = New System.Drawing.Point(3, 3)
        Me.gbSpouští.Name = "gbSpouští"
        Me.gbSpouští.Size = New System.Drawing.Size(60, 60)
        Me.gbSpouští.StateCommon.Back.Image = My.Resources.Resources.point_header
        Me.gbSpouští.StateCommon.Back.ImageStyle = ComponentFactory.Krypton.Toolkit.PaletteImageStyle.CenterMiddle
        Me.gbSpouští.TabIndex = 1
        '
        'lblNázev
        '
        Me.lblNázev.AutoSize = False
        Me.lblNázev.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.lblNázev.Location = New System.Drawing.Point(69, 25)
        Me.lblNázev.Name = "lblNázev"
        Me.lblNázev.Size = New System.Drawing.Size(197, 29)
        Me.lblNázev.TabIndex = 6
        Me.lblNázev.Values.Text = " "
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(64, 215)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 69)
        Me.ListBox1.Sorted = True
        Me.ListBox1.TabIndex = 2
        Me.ListBox1.Visible = False
        '
        'lbDelay
        '
        Me.lbDelay.FormattingEnabled = True
        Me.lbDelay.Location = New System.Drawing.Point(338, 265)
        Me.lbDelay.Name = "lbDelay"
        Me.lbDelay.Size = New System.Drawing.Size(120, 30)
        Me.lbDelay.Sorted = True
        Me.lbDelay.TabIndex = 1
        Me.lbDelay.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ButtonSpecAny1
        '
        Me.ButtonSpecAny1.Edge = ComponentFactory.Krypton.Toolkit.PaletteRelativeEdgeAlign.Near
        Me.ButtonSpecAny1.Enabled = ComponentFactory.Krypton.Toolkit.ButtonEnabled.[True]
        Me.ButtonSpecAny1.Image = CType(resources.GetObject("ButtonSpecAny1.Image"), System.Drawing.Image)
        Me.ButtonSpecAny1.KryptonContextMenu = Me.myGoldKontextMenu
        Me.ButtonSpecAny1.UniqueName = "DDB46E734CED43D71382B60C0CAD7394"
        '
        'myGoldKontextMenu
        '
        Me.myGoldKontextMenu.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.KryptonContextMenuHeading2, Me.KryptonContextMenuItems4})
        '
        'KryptonContextMenuHeading2
        '
        Me.KryptonContextMenuHeading2.ExtraText = ""
        Me.KryptonContextMenuHeading2.Text = "Možnosti"
        '
        'KryptonContextMenuItems4
        '
        Me.KryptonContextMenuItems4.Items.AddRange(New ComponentFactory.Krypton.Toolkit.KryptonContextMenuItemBase() {Me.cmiSpustitHlavníProgram, Me.cmiPřerušitSpouštění, Me.cmiZavřít})
        '
        'cmiSpustitHlavníProgram
        '
        Me.cmiSpustitHlavníProgram.Text = "Spustit hlavní program"
        '
        'cmiPřerušitSpouštění
        '
        Me.cmiPřerušitSpouštění.Text = "Přerušit spouštění"
        '
        'cmiZavřít
        '
        Me.cmiZavřít.Text = "Zavřít"
        '
        'ButtonSpecAny2
        '
        Me.ButtonSpecAny2.Type = ComponentFactory.Krypton.Toolkit.PaletteButtonSpecStyle.PendantClose
        Me.ButtonSpecAny2.UniqueName = "CD5C7BD4647C43912B908370BDCAE93A"
        '
        'Starter
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.ButtonSpecAny1, Me.ButtonSpecAny2})
        Me.ClientSize = New System.Drawing.Size(322, 136)
        Me.ControlBox = False
        Me.Controls.Add(Me.KryptonPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(338, 174)
        Me.MinimumSize = New System.Drawing.Size(338, 174)
        Me.Name = "Starter"
        Me.Opacity = 0R
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Gold! StartupControl 3 Starter"
        Me.TopMost = True
        CType(Me.KryptonPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonPanel1.ResumeLayout(False)
        Me.KryptonPanel1.PerformLayout()
        Me.KryptonGroup3.Panel.ResumeLayout(False)
        CType(Me.KryptonGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup3.ResumeLayout(False)
        Me.KryptonGroup5.Panel.ResumeLayout(False)
        Me.KryptonGroup5.Panel.PerformLayout()
        CType(Me.KryptonGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup5.ResumeLayout(False)
        Me.KryptonGroup2.Panel.ResumeLayout(False)
        Me.KryptonGroup2.Panel.PerformLayout()
        CType(Me.KryptonGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup2.ResumeLayout(False)
        CType(Me.gbPříštíPlus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPříštíPlus1.ResumeLayout(False)
        CType(Me.gbPříštíPlus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPříštíPlus.ResumeLayout(False)
        CType(Me.gbPříští, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbPříští.ResumeLayout(False)
        Me.KryptonGroup1.Panel.ResumeLayout(False)
        Me.KryptonGroup1.Panel.PerformLayout()
        CType(Me.KryptonGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.KryptonGroup1.ResumeLayout(False)
        CType(Me.gbSpouští, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbSpouští.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents KryptonPanel1 As ComponentFactory.Krypton.Toolkit.KryptonPanel
    Friend WithEvents lbDelay As System.Windows.Forms.ListBox
    Friend WithEvents gbSpouští As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lblSekunda As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents gbPříští As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents lblNázev As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblChyba As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents ButtonSpecAny1 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents ButtonSpecAny2 As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents KryptonGroup1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonGroup2 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonGroup5 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents gbPříštíPlus1 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents gbPříštíPlus As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents KryptonLabel3 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonLabel4 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents KryptonGroup3 As ComponentFactory.Krypton.Toolkit.KryptonGroup
    Friend WithEvents myGoldKontextMenu As ComponentFactory.Krypton.Toolkit.KryptonContextMenu
    Friend WithEvents KryptonContextMenuHeading2 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuHeading
    Friend WithEvents KryptonContextMenuItems4 As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItems
    Friend WithEvents cmiSpustitHlavníProgram As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiPřerušitSpouštění As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
    Friend WithEvents cmiZavřít As ComponentFactory.Krypton.Toolkit.KryptonContextMenuItem
End Class
