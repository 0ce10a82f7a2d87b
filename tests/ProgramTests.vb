''' <summary>
''' Jobs 10 to 16: the window, the program menu and its dialog, the site's update check and ratings,
''' the licence countdown and the send on close.
''' </summary>
Public Class ProgramTests

    ''' <summary>
    ''' ClickStrip is given this string before each ClickMenu, so the program menu is open when its
    ''' item is clicked.
    ''' </summary>
    Private Const MenuButton As String = "B2F38DC7D0CA48D1C49FBD3417C79BC5"

    ''' <summary>
    ''' The dialog is the My.Forms instance, read on the UI thread. The function returns only once
    ''' the dialog is visible, so callers can use its controls at once.
    ''' </summary>
    Private Shared Function Dialog() As ProgramForm
        Dim page As ProgramForm = Run(Function() Gold_StartupControl.My.MyProject.Forms.ProgramForm)
        Wait(Function() Run(Function() page.Visible))
        Return page
    End Function

    Private Shared Function OpenFromMenu(item As String) As ProgramForm
        Dim form As Form1 = Main()
        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, item)
        Return Dialog()
    End Function

    <Fact>
    Sub WindowOptionsAreSavedToSetIniAppliedAtOnceAndUsedAtTheNextStart()
        Dim page As ProgramForm = OpenFromMenu("Možnosti okna")
        ' Each menu item opens the same dialog with its own tab selected.
        Assert.Same(page.tpMožnostiOkna, Run(Function() page.tcStránky.SelectedTab))
        Run(Sub()
                page.nudOpac.Value = 80
                page.chkOnTop.Checked = True
                page.chkOnTask.Checked = False
                page.cbGrStyle.SelectedItem = "2007 Black"
            End Sub)
        ' Save opens a message box, so the click is posted and Answer dismisses the box.
        Post(Sub() page.btnUložit.PerformClick())
        Answer("OK")
        Run(Sub() page.Close())
        ' The options are checked three times: in set.ini, on the running window (applied at
        ' once), and after a restart.
        Dim ini As New workIni.IniReader(Folder & "/set.ini")
        Assert.Equal(80, ini.ReadInteger("General", "Opac", 0))
        Assert.Equal("2007 Black", ini.ReadString("General", "GrStyle"))
        Dim form As Form1 = Main()
        ' Opacity 80 in the dialog becomes 0.8 on the form, compared to two decimal places.
        Assert.Equal(0.8, Run(Function() form.Opacity), 2)
        Assert.True(Run(Function() form.TopMost))
        Assert.False(Run(Function() form.ShowInTaskbar))
        CloseMain()
        form = Main()
        ' The palette is checked only on the new window, so it must come from set.ini at start.
        Assert.Equal(PaletteMode.Office2007Black, Run(Function() form.KryptonPalette1.BasePaletteMode))
        Assert.Equal(0.8, Run(Function() form.Opacity), 2)
        page = OpenFromMenu("Možnosti okna")
        Assert.Equal(80, Run(Function() page.nudOpac.Value))
        ' The defaults are restored, so later tests start with an opaque window that is not on top
        ' and is shown in the taskbar.
        Run(Sub()
                page.nudOpac.Value = 100
                page.chkOnTop.Checked = False
                page.chkOnTask.Checked = True
            End Sub)
        Post(Sub() page.btnUložit.PerformClick())
        Answer("OK")
        Run(Sub() page.Close())
    End Sub

    <Fact>
    Sub PositionAndSizeAreKeptAcrossACloseAndAStart()
        ' A window whose taskbar or on-top setting changed has a new handle, and Mono then closes it
        ' with its old position: the test starts from a fresh window.
        CloseMain()
        Dim form As Form1 = Main()
        ' Moved when the countdown lets the window close, so that no late move from Mono undoes it.
        Wait(Function() Run(Function() Not form.timNeaktivováno.Enabled), 75)
        ' The close writes LocX and LocY. The test never sets SizX and SizY, so the size check
        ' compares the form with whatever the close saved.
        Run(Sub() form.Location = New Point(40, 30))
        CloseMain()
        Dim ini As New workIni.IniReader(Folder & "/set.ini")
        Assert.Equal(40, ini.ReadInteger("General", "LocX", 0))
        Assert.Equal(30, ini.ReadInteger("General", "LocY", 0))
        form = Main()
        Assert.Equal(New Point(40, 30), Run(Function() form.Location))
        Assert.Equal(New Size(ini.ReadInteger("General", "SizX", 0), ini.ReadInteger("General", "SizY", 0)), Run(Function() form.Size))
    End Sub

    ''' <summary>
    ''' Xvfb has no window manager, so a window cannot stay minimised here (Mono reads it back as
    ''' Normal): the test leaves the window as the minimise leaves it, hidden with the tray icon shown.
    ''' </summary>
    <Fact>
    Sub WithHideToSysTrayOnlyAMinimisedWindowHidesAndTheTrayIconBringsItBack()
        Dim ini As New workIni.IniReader(Folder & "/set.ini")
        ini.Write("General", "HideToSysTray", True)
        Dim form As Form1 = Main()
        ' OnDeactivate is protected, so it is called by reflection. With the window not minimised,
        ' it must stay visible and the tray icon must stay hidden.
        Dim deactivate As Reflection.MethodInfo = GetType(Form).GetMethod("OnDeactivate", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Run(Sub() deactivate.Invoke(form, {EventArgs.Empty}))
        Assert.True(Run(Function() form.Visible AndAlso Not form.niNotify.Visible))
        Run(Sub()
                form.Hide()
                form.niNotify.Visible = True
            End Sub)
        ' A tray icon without an icon is not shown, and nothing could bring the window back.
        Assert.NotNull(Run(Function() form.niNotify.Icon))
        ' A click on the tray icon, through its protected OnClick, must show the window again,
        ' back in the taskbar, Normal, with the icon hidden.
        Run(Sub() GetType(NotifyIcon).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.niNotify, {EventArgs.Empty}))
        Assert.True(Run(Function() form.Visible AndAlso form.ShowInTaskbar AndAlso form.WindowState = FormWindowState.Normal))
        Assert.False(Run(Function() form.niNotify.Visible))
        ' Reset so that the window in later tests does not hide.
        ini.Write("General", "HideToSysTray", False)
    End Sub

    <Fact>
    Sub UnactivatedTheCountdownRefusesClosingAndAWrongKeyIsRefused()
        CloseMain()
        Dim form As Form1 = Main()
        ' While the countdown button shows, a close attempt is refused with a message and the form
        ' is not disposed.
        Wait(Function() Run(Function() form.HbtnNeaktivováno.Visible))
        Post(Sub() form.Close())
        Assert.Equal("Program je neaktivován, počkejte prosím", Answer("OK"))
        Assert.False(Run(Function() form.IsDisposed))
        Dim page As ProgramForm = OpenFromMenu("Aktivace")
        Assert.Same(page.tpAktivace, Run(Function() page.tcStránky.SelectedTab))
        Assert.True(Run(Function() page.gbOfflineAktivace.Enabled AndAlso page.HbtnAktivaceOnline.Visible))
        ' The key has the right shape but is not valid. It is still stored under Activate in
        ' set.ini, while the program stays unactivated and the countdown keeps running.
        Run(Sub() page.tbKlíč.Text = "0200-2000-0000-9430")
        Post(Sub() page.btnAktivovat.PerformClick())
        Assert.Equal("Zadaný klíč není platný, program zůstává neaktivován", Answer("OK"))
        Run(Sub() page.Close())
        Assert.Equal("0200-2000-0000-9430", New workIni.IniReader(Folder & "/set.ini").ReadString("Activate", "Key"))
        Assert.False(Run(Function() form.aktivováno))
        Assert.True(Run(Function() form.timNeaktivováno.Enabled))
        ' When the countdown ends the window can close, and the Aktivace button shows.
        Wait(Function() Run(Function() Not form.HbtnNeaktivováno.Visible), 75)
        Assert.True(Run(Function() form.HbtnAktivace.Visible))
        CloseMain()
    End Sub

    <Fact>
    Sub TheUpdateCheckShowsANewerVersionAndTheRatingsComeFromTheSite()
        CloseMain()
        File.Delete(Folder & "/gscImport.ini")
        RunKey(Registry.CurrentUser, "Run").SetValue("User App", Script)
        Dim form As Form1 = Main()
        ' The site's version 3.1, against this build's 3.0, shows the update button and not the
        ' cannot-check one.
        Assert.True(Run(Function() form.HbtnAktualizace.Visible AndAlso Not form.HbtnAktualNelze.Visible))
        Assert.Equal("3.1", Run(Function() form.netverze))
        Choose(form.FlowLayoutPanel2, "User App")
        ' The entry's rating image from the site is compared by pixel with E901.
        Assert.Equal(Gold_StartupControl.My.Resources.E901.GetPixel(0, 0), Run(Function() CType(form.lblNázev.Values.Image, Bitmap).GetPixel(0, 0)))
        Dim page As ProgramForm = OpenFromMenu("O programu")
        Assert.Same(page.tpOProgramu, Run(Function() page.tcStránky.SelectedTab))
        Assert.Equal("Nejnovější verze: 3.1", Run(Function() page.lblNejnovějšíVerze.Text))
        Assert.Equal("Verze: 3.0", Run(Function() page.lblVerze.Text))
        Run(Sub() page.Close())
        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, "Aktualizace")
        ' Answering No turns down the download.
        Assert.Equal("Novější verze je k dispozici. Chcete ji stáhnout?", Answer("No"))
        ' With the site's version no newer than this one, the menu item says so.
        Run(Sub() form.netverze = form.pcverze)
        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, "Aktualizace")
        Assert.Equal("Používáte nejnovější verzi programu", Answer("OK"))
        RunKey(Registry.CurrentUser, "Run").DeleteValue("User App")
    End Sub

    <Fact>
    Sub WithoutTheSiteTheCheckFailsAndOffersTheWeb()
        CloseMain()
        ' Stopping the site's listeners makes the check fail. Finally restarts them on the same
        ' ports, so later tests have the site even when an assert fails.
        Site.Stop()
        Try
            Dim form As Form1 = Main()
            Assert.True(Run(Function() form.HbtnAktualNelze.Visible AndAlso Not form.HbtnAktualizace.Visible))
            ClickStrip(form, MenuButton)
            ClickMenu(form.myGoldKontextMenu, "Aktualizace")
            ' StartsWith because the message goes on after this sentence.
            Assert.StartsWith("Nepodařilo se zkontrolovat aktualizaci.", Answer("No"))
        Finally
            Site.Start(HttpPort, SmtpPort)
        End Try
    End Sub

    <Fact>
    Sub ClosingWritesExportIniAndMailsIt()
        RunKey(Registry.CurrentUser, "Run").SetValue("Export user", Script)
        RunKey(Registry.CurrentUser, "Run-").SetValue("Export blocked", Script)
        Reload()
        Directory.CreateDirectory(Folder & "/mail")
        ' The files are counted before the close so that the new message shows as exactly one
        ' more. Names are time stamps in yyyyMMdd-HHmmss-fff form, so the last by name is the
        ' newest.
        Dim mails As Integer = Directory.GetFiles(Folder & "/mail").Length
        CloseMain()
        Dim export As New workIni.IniReader(Folder & "/Export.ini")
        ' Export.ini holds one key per entry under Export, valued Allowed or Blocked by the
        ' entry's state.
        Assert.Equal("Allowed", export.ReadString("Export", "Export user"))
        Assert.Equal("Blocked", export.ReadString("Export", "Export blocked"))
        Dim mail As String = File.ReadAllText(Directory.GetFiles(Folder & "/mail").OrderBy(Function(f) f).Last())
        Assert.Equal(mails + 1, Directory.GetFiles(Folder & "/mail").Length)
        ' The mail must name the file and carry the export address.
        Assert.Contains("Export.ini", mail)
        Assert.Contains("export@appsite.example", mail)
        RunKey(Registry.CurrentUser, "Run").DeleteValue("Export user")
        RunKey(Registry.CurrentUser, "Run-").DeleteValue("Export blocked")
    End Sub

End Class
