<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProgramForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tcStránky = New System.Windows.Forms.TabControl()
        Me.tpMožnostiOkna = New System.Windows.Forms.TabPage()
        Me.tpAktivace = New System.Windows.Forms.TabPage()
        Me.tpOProgramu = New System.Windows.Forms.TabPage()
        Me.KryptonLabel1 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.nudOpac = New System.Windows.Forms.NumericUpDown()
        Me.KryptonLabel2 = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.cbGrStyle = New System.Windows.Forms.ComboBox()
        Me.chkOnTop = New System.Windows.Forms.CheckBox()
        Me.chkOnTask = New System.Windows.Forms.CheckBox()
        Me.chkHideToSysTray = New System.Windows.Forms.CheckBox()
        Me.chkGrEff = New System.Windows.Forms.CheckBox()
        Me.chkSend = New System.Windows.Forms.CheckBox()
        Me.btnUložit = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.gbOnlineAktivace = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.btnAktivaceOnline = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.gbOfflineAktivace = New ComponentFactory.Krypton.Toolkit.KryptonGroupBox()
        Me.tbKlíč = New System.Windows.Forms.TextBox()
        Me.btnAktivovat = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        Me.lblAktivováno = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNázevProgramu = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.lblNejnovějšíVerze = New ComponentFactory.Krypton.Toolkit.KryptonLabel()
        Me.HbtnAktivaceOnline = New ComponentFactory.Krypton.Toolkit.ButtonSpecAny()
        Me.btnZavřít = New ComponentFactory.Krypton.Toolkit.KryptonButton()
        CType(Me.nudOpac, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcStránky
        '
        Me.tcStránky.Controls.Add(Me.tpMožnostiOkna)
        Me.tcStránky.Controls.Add(Me.tpAktivace)
        Me.tcStránky.Controls.Add(Me.tpOProgramu)
        Me.tcStránky.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tcStránky.Name = "tcStránky"
        '
        'tpMožnostiOkna
        '
        Me.tpMožnostiOkna.Controls.AddRange(New System.Windows.Forms.Control() {Me.KryptonLabel1, Me.nudOpac, Me.KryptonLabel2, Me.cbGrStyle, Me.chkOnTop, Me.chkOnTask, Me.chkHideToSysTray, Me.chkGrEff, Me.chkSend, Me.btnUložit})
        Me.tpMožnostiOkna.Name = "tpMožnostiOkna"
        Me.tpMožnostiOkna.Text = "Možnosti okna"
        '
        'KryptonLabel1
        '
        Me.KryptonLabel1.Location = New System.Drawing.Point(10, 12)
        Me.KryptonLabel1.Name = "KryptonLabel1"
        Me.KryptonLabel1.Values.Text = "Neprůhlednost (%):"
        '
        'nudOpac
        '
        Me.nudOpac.Location = New System.Drawing.Point(160, 10)
        Me.nudOpac.Minimum = New Decimal(New Integer() {20, 0, 0, 0})
        Me.nudOpac.Name = "nudOpac"
        Me.nudOpac.Size = New System.Drawing.Size(60, 20)
        Me.nudOpac.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'KryptonLabel2
        '
        Me.KryptonLabel2.Location = New System.Drawing.Point(10, 40)
        Me.KryptonLabel2.Name = "KryptonLabel2"
        Me.KryptonLabel2.Values.Text = "Vzhled:"
        '
        'cbGrStyle
        '
        Me.cbGrStyle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbGrStyle.Items.AddRange(New Object() {"2007 Blue", "2007 Silver", "2007 Black", "2010 Blue", "2010 Silver", "2010 Black", "2003 Office", "SparkleBlue", "System"})
        Me.cbGrStyle.Location = New System.Drawing.Point(160, 38)
        Me.cbGrStyle.Name = "cbGrStyle"
        Me.cbGrStyle.Size = New System.Drawing.Size(140, 21)
        '
        'chkOnTop
        '
        Me.chkOnTop.AutoSize = True
        Me.chkOnTop.Location = New System.Drawing.Point(10, 70)
        Me.chkOnTop.Name = "chkOnTop"
        Me.chkOnTop.Text = "Vždy navrchu"
        '
        'chkOnTask
        '
        Me.chkOnTask.AutoSize = True
        Me.chkOnTask.Location = New System.Drawing.Point(10, 95)
        Me.chkOnTask.Name = "chkOnTask"
        Me.chkOnTask.Text = "Zobrazit na hlavním panelu"
        '
        'chkHideToSysTray
        '
        Me.chkHideToSysTray.AutoSize = True
        Me.chkHideToSysTray.Location = New System.Drawing.Point(10, 120)
        Me.chkHideToSysTray.Name = "chkHideToSysTray"
        Me.chkHideToSysTray.Text = "Minimalizovat do oznamovací oblasti"
        '
        'chkGrEff
        '
        Me.chkGrEff.AutoSize = True
        Me.chkGrEff.Location = New System.Drawing.Point(10, 145)
        Me.chkGrEff.Name = "chkGrEff"
        Me.chkGrEff.Text = "Grafické efekty při načítání seznamů"
        '
        'chkSend
        '
        Me.chkSend.AutoSize = True
        Me.chkSend.Location = New System.Drawing.Point(10, 170)
        Me.chkSend.Name = "chkSend"
        Me.chkSend.Text = "Při zavření odeslat seznam položek"
        '
        'btnUložit
        '
        Me.btnUložit.Location = New System.Drawing.Point(290, 200)
        Me.btnUložit.Name = "btnUložit"
        Me.btnUložit.Size = New System.Drawing.Size(90, 25)
        Me.btnUložit.Values.Text = "Uložit"
        '
        'tpAktivace
        '
        Me.tpAktivace.Controls.AddRange(New System.Windows.Forms.Control() {Me.gbOnlineAktivace, Me.gbOfflineAktivace, Me.lblAktivováno})
        Me.tpAktivace.Name = "tpAktivace"
        Me.tpAktivace.Text = "Aktivace"
        '
        'gbOnlineAktivace
        '
        Me.gbOnlineAktivace.Location = New System.Drawing.Point(10, 10)
        Me.gbOnlineAktivace.Name = "gbOnlineAktivace"
        Me.gbOnlineAktivace.Panel.Controls.Add(Me.btnAktivaceOnline)
        Me.gbOnlineAktivace.Size = New System.Drawing.Size(370, 70)
        Me.gbOnlineAktivace.Values.Heading = "Online aktivace"
        '
        'btnAktivaceOnline
        '
        Me.btnAktivaceOnline.Location = New System.Drawing.Point(10, 10)
        Me.btnAktivaceOnline.Name = "btnAktivaceOnline"
        Me.btnAktivaceOnline.Size = New System.Drawing.Size(200, 25)
        Me.btnAktivaceOnline.Values.Text = "Přejít na stránku aktivace"
        '
        'gbOfflineAktivace
        '
        Me.gbOfflineAktivace.Location = New System.Drawing.Point(10, 90)
        Me.gbOfflineAktivace.Name = "gbOfflineAktivace"
        Me.gbOfflineAktivace.Panel.Controls.Add(Me.tbKlíč)
        Me.gbOfflineAktivace.Panel.Controls.Add(Me.btnAktivovat)
        Me.gbOfflineAktivace.Size = New System.Drawing.Size(370, 70)
        Me.gbOfflineAktivace.Values.Heading = "Aktivace klíčem"
        '
        'tbKlíč
        '
        Me.tbKlíč.Location = New System.Drawing.Point(10, 12)
        Me.tbKlíč.Name = "tbKlíč"
        Me.tbKlíč.Size = New System.Drawing.Size(200, 20)
        '
        'btnAktivovat
        '
        Me.btnAktivovat.Location = New System.Drawing.Point(220, 10)
        Me.btnAktivovat.Name = "btnAktivovat"
        Me.btnAktivovat.Size = New System.Drawing.Size(90, 25)
        Me.btnAktivovat.Values.Text = "Aktivovat"
        '
        'lblAktivováno
        '
        Me.lblAktivováno.Location = New System.Drawing.Point(10, 170)
        Me.lblAktivováno.Name = "lblAktivováno"
        Me.lblAktivováno.Values.Text = "Program je aktivován"
        Me.lblAktivováno.Visible = False
        '
        'tpOProgramu
        '
        Me.tpOProgramu.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblNázevProgramu, Me.lblVerze, Me.lblNejnovějšíVerze})
        Me.tpOProgramu.Name = "tpOProgramu"
        Me.tpOProgramu.Text = "O programu"
        '
        'lblNázevProgramu
        '
        Me.lblNázevProgramu.LabelStyle = ComponentFactory.Krypton.Toolkit.LabelStyle.TitleControl
        Me.lblNázevProgramu.Location = New System.Drawing.Point(10, 12)
        Me.lblNázevProgramu.Name = "lblNázevProgramu"
        '
        'lblVerze
        '
        Me.lblVerze.Location = New System.Drawing.Point(10, 50)
        Me.lblVerze.Name = "lblVerze"
        '
        'lblNejnovějšíVerze
        '
        Me.lblNejnovějšíVerze.Location = New System.Drawing.Point(10, 75)
        Me.lblNejnovějšíVerze.Name = "lblNejnovějšíVerze"
        Me.lblNejnovějšíVerze.Values.Text = "Nejnovější verze: "
        '
        'HbtnAktivaceOnline
        '
        Me.HbtnAktivaceOnline.Text = "Aktivovat online"
        Me.HbtnAktivaceOnline.UniqueName = "5A1C0E7B2D3F4A6B8C9D0E1F2A3B4C5D"
        Me.HbtnAktivaceOnline.Visible = False
        '
        'btnZavřít
        '
        Me.btnZavřít.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnZavřít.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnZavřít.Name = "btnZavřít"
        Me.btnZavřít.Size = New System.Drawing.Size(400, 25)
        Me.btnZavřít.Values.Text = "Zavřít"
        '
        'ProgramForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ButtonSpecs.AddRange(New ComponentFactory.Krypton.Toolkit.ButtonSpecAny() {Me.HbtnAktivaceOnline})
        Me.CancelButton = Me.btnZavřít
        Me.ClientSize = New System.Drawing.Size(400, 295)
        Me.Controls.Add(Me.tcStránky)
        Me.Controls.Add(Me.btnZavřít)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ProgramForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gold! StartupControl 3"
        CType(Me.nudOpac, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tcStránky As System.Windows.Forms.TabControl
    Friend WithEvents tpMožnostiOkna As System.Windows.Forms.TabPage
    Friend WithEvents tpAktivace As System.Windows.Forms.TabPage
    Friend WithEvents tpOProgramu As System.Windows.Forms.TabPage
    Friend WithEvents KryptonLabel1 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents nudOpac As System.Windows.Forms.NumericUpDown
    Friend WithEvents KryptonLabel2 As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents cbGrStyle As System.Windows.Forms.ComboBox
    Friend WithEvents chkOnTop As System.Windows.Forms.CheckBox
    Friend WithEvents chkOnTask As System.Windows.Forms.CheckBox
    Friend WithEvents chkHideToSysTray As System.Windows.Forms.CheckBox
    Friend WithEvents chkGrEff As System.Windows.Forms.CheckBox
    Friend WithEvents chkSend As System.Windows.Forms.CheckBox
    Friend WithEvents btnUložit As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gbOnlineAktivace As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents btnAktivaceOnline As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents gbOfflineAktivace As ComponentFactory.Krypton.Toolkit.KryptonGroupBox
    Friend WithEvents tbKlíč As System.Windows.Forms.TextBox
    Friend WithEvents btnAktivovat As ComponentFactory.Krypton.Toolkit.KryptonButton
    Friend WithEvents lblAktivováno As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNázevProgramu As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblVerze As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents lblNejnovějšíVerze As ComponentFactory.Krypton.Toolkit.KryptonLabel
    Friend WithEvents HbtnAktivaceOnline As ComponentFactory.Krypton.Toolkit.ButtonSpecAny
    Friend WithEvents btnZavřít As ComponentFactory.Krypton.Toolkit.KryptonButton
End Class
