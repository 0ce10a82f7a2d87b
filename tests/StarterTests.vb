''' <summary>Jobs 19 and 20: the starter program starts the delayed entries, and its menu.</summary>
Public Class StarterTests

    ''' <summary>
    ''' Unique names of the two caption-strip buttons; ClickStrip matches them against item names as
    ''' well as texts.
    ''' </summary>
    Private Const MenuButton As String = "DDB46E734CED43D71382B60C0CAD7394"
    Private Const CloseButton As String = "CD5C7BD4647C43912B908370BDCAE93A"

    ''' <summary>
    ''' Takes the Starter default instance on the UI thread and shows it with Post, so the test is
    ''' not blocked if showing opens a modal window, then polls until it is visible.
    ''' </summary>
    Private Shared Function Open() As Starter
        Dim form As Starter = Run(Function() Gold_StartupControl.My.MyProject.Forms.Starter)
        Post(Sub() form.Show())
        Wait(Function() Run(Function() form.Visible))
        Return form
    End Function

    ''' <summary>
    ''' Adds a delayed entry as its own section of SaveD.ini in the program folder: the delay in
    ''' seconds, the command line, and the script path.
    ''' </summary>
    Private Shared Sub Delay(name As String, seconds As Integer, fullPath As String)
        Dim saved As New workIni.IniReader(Folder & "/SaveD.ini")
        saved.Write(name, "Del", seconds)
        saved.Write(name, "FP", fullPath)
        saved.Write(name, "CP", Script)
    End Sub

    ''' <summary>The running main programs that were started from this test's folder, by their command line.</summary>
    Private Shared Function MainPrograms() As Process()
        ' Matches each process by its /proc command line; a process that ends before its file is
        ' read throws IOException and is left out.
        Return Process.GetProcesses().Where(Function(p)
                                                Try
                                                    Dim command As String = File.ReadAllText("/proc/" & p.Id & "/cmdline")
                                                    Return command.Contains(Folder) AndAlso command.Contains("Gold! StartupControl.exe")
                                                Catch ex As IOException
                                                    Return False
                                                End Try
                                            End Function).ToArray()
    End Function

    <Fact>
    Sub ItStartsTheDelayedEntriesAtTheirDelaysWithTheirParametersAndClosesSevenSecondsAfterTheLast()
        ' Removes what earlier tests left, so only this test's entries start and only their lines
        ' are counted.
        File.Delete(Folder & "/SaveD.ini")
        File.Delete(Folder & "/ran.txt")
        ' Second is saved before First but has the longer delay, so the order of the lines shows
        ' that delays decide the order. Its quoted "and third" reaches the script as one argument,
        ' and echo joins the arguments with spaces.
        Delay("Second", 3, Script & " second ""and third""")
        Delay("First", 1, """" & Script & """ first")
        Dim opened As Date = Now
        Dim form As Starter = Open()
        Assert.Equal(1.0, Run(Function() form.Opacity))
        Wait(Function() Ran().Length = 1)
        Dim first As Date = Now
        Assert.Equal("first", Ran()(0))
        Wait(Function() Ran().Length = 2)
        Dim second As Date = Now
        Assert.Equal("second and third", Ran()(1))
        Assert.InRange((first - opened).TotalSeconds, 2.5, 8)
        ' The two delays differ by 2 s, so the gap between the two lines is checked between 1 and
        ' 3.5 s.
        Assert.InRange((second - first).TotalSeconds, 1, 3.5)
        Wait(Function() Run(Function() form.IsDisposed))
        Assert.InRange((Now - second).TotalSeconds, 5.5, 9)
    End Sub

    <Fact>
    Sub WithNoDelayedEntriesItStaysInvisibleAndClosesAtTheThirdSecond()
        File.Delete(Folder & "/SaveD.ini")
        Dim opened As Date = Now
        Dim form As Starter = Open()
        ' With no entries the form stays fully transparent, both before and after it closes.
        Assert.Equal(0.0, Run(Function() form.Opacity))
        Wait(Function() Run(Function() form.IsDisposed))
        Assert.InRange((Now - opened).TotalSeconds, 4.5, 9)
        Assert.Equal(0.0, Run(Function() form.Opacity))
    End Sub

    <Fact>
    Sub ItsMenuStopsTheStartingStartsTheMainProgramAndItsCloseButtonAsksFirst()
        File.Delete(Folder & "/SaveD.ini")
        Delay("Late", 100, Script)
        Dim form As Starter = Open()
        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, "Přerušit spouštění")
        Wait(Function() Run(Function() Not form.Timer1.Enabled))
        ' The seconds label must not change for 1.5 s, which shows that stopping also halted the
        ' countdown.
        Dim second As String = Run(Function() form.lblSekunda.Text)
        Thread.Sleep(1500)
        Assert.Equal(second, Run(Function() form.lblSekunda.Text))
        ' OnClick is protected, so it is called through reflection; Post is used because the click
        ' opens a message box that Answer closes.
        Post(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form.lblChyba, {EventArgs.Empty}))
        Assert.Equal("Spouštění přerušeno", Answer("OK"))

        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, "Spustit hlavní program")
        Wait(Function() MainPrograms().Length > 0)
        ' A main program that cannot load its assemblies ends at once; a working one waits for its user.
        Thread.Sleep(5000)
        ' Every started main program is killed so none outlives the test.
        Dim started As Process() = MainPrograms()
        Assert.NotEmpty(started)
        For Each program As Process In started
            program.Kill()
        Next

        ClickStrip(form, CloseButton)
        Assert.Equal("Opravdu chcete zrušit spouštění?", Answer("No"))
        Assert.False(Run(Function() form.IsDisposed))
        ClickStrip(form, CloseButton)
        Answer("Yes")
        Wait(Function() Run(Function() form.IsDisposed))
        ' The disposed default instance is replaced by a new one, so the menu's "Zavřít" is tried
        ' on a fresh form.
        form = Open()
        ClickStrip(form, MenuButton)
        ClickMenu(form.myGoldKontextMenu, "Zavřít")
        Wait(Function() Run(Function() form.IsDisposed))
    End Sub

End Class
