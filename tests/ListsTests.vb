''' <summary>Jobs 1, 2 and 18: the lists, an entry's details, and the first start.</summary>
Public Class ListsTests

    <Fact>
    Sub FirstStartMakesTheKeysAndShowsTheHintAndTheMenuOnce()
        ' The running window is closed so that the next Main starts a new one.
        CloseMain()
        ' DeleteSubKeyTree with False does not throw when the key is absent. Removing both keys
        ' and emptying 1stRun makes the start look like the first one, and the asserts after Main
        ' check that both keys come back and 1stRun holds the version.
        Registry.CurrentUser.DeleteSubKeyTree(Version & "RunD", False)
        Registry.CurrentUser.DeleteSubKeyTree(Version & "Run-", False)
        Dim ini As New workIni.IniReader(Folder & "/set.ini")
        ini.Write("General", "1stRun", "")
        ' The callback runs while the hint is up. Its text is checked, then the test waits for the
        ' context menu to show and closes it.
        Main(Sub(form)
                 Assert.Equal("Objevte menu ukryté pod ikonou programu v záhlaví okna", Answer("OK"))
                 Wait(Function() Run(Function() MenuOf(form.myGoldKontextMenu).Visible))
                 Run(Sub() MenuOf(form.myGoldKontextMenu).Close())
             End Sub)
        Assert.NotNull(Registry.CurrentUser.OpenSubKey(Version & "RunD"))
        Assert.NotNull(Registry.CurrentUser.OpenSubKey(Version & "Run-"))
        Assert.Equal("2.1.0", ini.ReadString("General", "1stRun"))
        ' The next start shows neither: Main would wait in vain behind a modal hint.
        CloseMain()
        Main()
        ' 1stRun now holds the version, so the menu stays hidden on this start.
        Assert.False(Run(Function() MenuOf(Main().myGoldKontextMenu).Visible))
    End Sub

    <Fact>
    Sub ListsShowTheEntriesOfTheKeysAndFoldersInTheirColumns()
        ' There is one value for each source. A quoted path with an argument sits under the user's
        ' Run key, an unquoted one under the machine's, a shortcut in the startup folder, a value
        ' in RunD for delayed, and Run- with the Startup- folder for blocked.
        RunKey(Registry.CurrentUser, "Run").SetValue("List user", """" & Script & """ -u")
        RunKey(Registry.LocalMachine, "Run").SetValue("List machine", Script & " -m")
        RunKey(Registry.CurrentUser, "RunD").SetValue("List delayed", Script)
        RunKey(Registry.LocalMachine, "Run-").SetValue("List blocked", Script)
        WriteShortcut(Startup & "/List shortcut.lnk", Script)
        Directory.CreateDirectory(Startup & "-")
        File.WriteAllText(Startup & "-/List blocked file.txt", "")
        Reload()
        Dim form As Form1 = Main()
        ' Superset rather than equality: entries already on the machine can show in the same
        ' column.
        Assert.Superset(New HashSet(Of String) From {"List user", "List machine", "List shortcut.lnk"}, Shown(form.FlowLayoutPanel2).ToHashSet())
        Assert.Contains("List delayed", Shown(form.FlowLayoutPanel3))
        Assert.Superset(New HashSet(Of String) From {"List blocked", "List blocked file.txt"}, Shown(form.FlowLayoutPanel1).ToHashSet())
        ' A delayed entry shows only in its own column, never among the allowed ones.
        Assert.DoesNotContain("List delayed", Shown(form.FlowLayoutPanel2))
    End Sub

    <Fact>
    Sub PastTwentyFourEntriesTheColumnSaysThereAreTooMany()
        Dim form As Form1 = Main()
        ' The lists are reloaded first, so the label starts hidden with the keys as they are
        ' before the 25 values are added.
        Reload()
        Assert.False(Run(Function() form.lblVarBlo.Visible))
        Dim blocked As RegistryKey = RunKey(Registry.CurrentUser, "Run-")
        For i As Integer = 1 To 25
            blocked.SetValue("Many " & i, Script)
        Next
        Reload()
        Assert.True(Run(Function() form.lblVarBlo.Visible))
        ' The label does not cut the list: all 25 entries are still shown.
        Assert.Equal(25, Shown(form.FlowLayoutPanel1).Length)
        For i As Integer = 1 To 25
            blocked.DeleteValue("Many " & i)
        Next
        ' The values are removed and the lists reloaded, so later tests see this column under the
        ' limit again.
        Reload()
    End Sub

    <Fact>
    Sub ClickingAnEntryShowsItsDetailsAndTheButtonsForItsState()
        ' Both the path and the argument are quoted. The clear path should be the bare script,
        ' while the full path keeps the value as stored, quotes included.
        RunKey(Registry.CurrentUser, "Run").SetValue("Detail user", """" & Script & """ ""-d""")
        RunKey(Registry.CurrentUser, "Run").SetValue("Detail folder", Folder & "/App.v2/My App/app.sh -f")
        WriteShortcut(Startup & "/Detail shortcut.lnk", Folder & "/missing.sh")
        Reload()
        Dim form As Form1 = Main()
        Choose(form.FlowLayoutPanel2, "Detail user")
        Run(Sub()
                Assert.Equal("Detail user", form.lblNázev.Text)
                Assert.Equal(Script, form.lblClearPath.Text)
                Assert.Equal("""" & Script & """ ""-d""", form.lblFullpath.Text)
                ' RC and Ano are the texts for an entry under the user's Run key whose file
                ' exists. Each image is compared with its expected resource by the top-left pixel
                ' alone.
                Assert.Equal("RC", form.lblUmístění.Text)
                Assert.Equal("Ano", form.lblExistuje.Text)
                Assert.True(form.btnBlokovat.Enabled)
                Assert.False(form.btnPovolit.Enabled)
                Assert.True(form.panOdloženo.Enabled)
                Assert.Equal(Gold_StartupControl.My.Resources.state_A.GetPixel(0, 0), CType(form.PictureBox1.Image, Bitmap).GetPixel(0, 0))
                Assert.Equal(Gold_StartupControl.My.Resources.RC.GetPixel(0, 0), CType(form.pbUmístění.Image, Bitmap).GetPixel(0, 0))
                Assert.Equal(Gold_StartupControl.My.Resources.FE.GetPixel(0, 0), CType(form.pbExist.Image, Bitmap).GetPixel(0, 0))
                Assert.NotNull(form.KryptonGroup1.StateCommon.Back.Image)
            End Sub)
        ' The click is posted rather than run because it opens a message box. Answer then returns
        ' that box's text, which is the full command as stored.
        Post(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.lblFullpath, {EventArgs.Empty}))
        Assert.Equal("""" & Script & """ ""-d""", Answer("OK"))
        ' A dot in a folder name does not cut the program's path at a later space.
        Choose(form.FlowLayoutPanel2, "Detail folder")
        Assert.Equal(Folder & "/App.v2/My App/app.sh", Run(Function() form.lblClearPath.Text))
        ' A shortcut whose target does not exist gives FA and Ne, with the images that match.
        Choose(form.FlowLayoutPanel2, "Detail shortcut.lnk")
        Run(Sub()
                Assert.Equal(Folder & "/missing.sh", form.lblClearPath.Text)
                Assert.Equal("FA", form.lblUmístění.Text)
                Assert.Equal("Ne", form.lblExistuje.Text)
                Assert.Equal(Gold_StartupControl.My.Resources.FA.GetPixel(0, 0), CType(form.pbUmístění.Image, Bitmap).GetPixel(0, 0))
                Assert.Equal(Gold_StartupControl.My.Resources.FM.GetPixel(0, 0), CType(form.pbExist.Image, Bitmap).GetPixel(0, 0))
            End Sub)
        ' Cleanup, so that later reloads do not list these entries.
        RunKey(Registry.CurrentUser, "Run").DeleteValue("Detail user")
        RunKey(Registry.CurrentUser, "Run").DeleteValue("Detail folder")
        File.Delete(Startup & "/Detail shortcut.lnk")
    End Sub

End Class
