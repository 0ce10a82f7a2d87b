Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on a UI thread of their own, as the program's start runs them, with the
''' stand-in site and mail server on this machine. The test command (tests/run) puts the program's
''' folder, the registry and the home folder in a temporary place; the startup folder and the
''' entries' script are made beside the program.
''' </summary>
Public Module Ui
    Public ReadOnly Folder As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c)
    Public ReadOnly Startup As String = Folder & "/Startup"
    ''' <summary>An entry's program: it writes its arguments as a line of ran.txt beside itself.</summary>
    Public ReadOnly Script As String = Folder & "/app.sh"
    Public Const Version As String = "Software\Microsoft\Windows\CurrentVersion\"
    Public Const HttpPort As Integer = 18080
    Public Const SmtpPort As Integer = 12525
    Public ReadOnly Site As New Site.SiteServer(Folder & "/files", Folder & "/mail")
    Private Invoker As Control
    Private Opened As Form1

    Sub New()
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & HttpPort)
        Directory.CreateDirectory(Startup)
        File.WriteAllText(Script, "#!/bin/sh" & vbLf & "echo ""$*"" >> """ & Folder & "/ran.txt""" & vbLf)
        Process.Start("chmod", "+x """ & Script & """").WaitForExit()
        ' The keys and the value that every Windows has.
        Registry.LocalMachine.CreateSubKey(Version & "Run").Close()
        Registry.CurrentUser.CreateSubKey(Version & "Run").Close()
        Registry.LocalMachine.CreateSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders").SetValue("Common Startup", Startup)
        Dim ini As New workIni.IniReader(Folder & "/set.ini")
        ini.Write("General", "SmtpServer", "127.0.0.1")
        ini.Write("General", "SmtpPort", SmtpPort)
        ini.Write("General", "1stRun", "2.1.0")
        Site.Start(HttpPort, SmtpPort)
        ' The thread sets no field of this module: it would wait for this constructor to end.
        Dim ready As New ManualResetEventSlim
        Dim control As Control = Nothing
        Dim thread As New Thread(Sub()
                                     ' As the program's start does: the worker reports its end on this thread.
                                     SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                     control = New Control
                                     control.CreateControl()
                                     ' The pointer waits in a corner where no window opens: Mono sends a pointer
                                     ' that stands over a window which closes on to the disposed form, and throws.
                                     Cursor.Position = New Point(Screen.PrimaryScreen.Bounds.Right - 1, 0)
                                     ready.Set()
                                     Application.Run()
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        ready.Wait()
        Invoker = control
    End Sub

    Function Run(Of T)(work As Func(Of T)) As T
        Return DirectCast(Invoker.Invoke(work), T)
    End Function

    Sub Run(work As Action)
        Invoker.Invoke(work)
    End Sub

    ''' <summary>Starts work that may open a modal window, without waiting for it.</summary>
    Sub Post(work As Action)
        Invoker.BeginInvoke(work)
    End Sub

    Sub Wait(condition As Func(Of Boolean), Optional seconds As Integer = 20)
        Dim ends As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > ends Then Throw New TimeoutException("Waited " & seconds & " s in vain")
            Thread.Sleep(100)
        Loop
    End Sub

    ''' <summary>Waits for a message box, clicks its button and returns its message.</summary>
    Function Answer(button As String) As String
        Dim box As Form = Nothing
        Wait(Function()
                 box = Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm"))
                 Return box IsNot Nothing
             End Function)
        Return Run(Function()
                       Dim message As String = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                       box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                       Return message
                   End Function)
    End Function

    ''' <summary>
    ''' The main window, Form1's default instance on the UI thread, shown when it is not; returns
    ''' once its lists are built and its update and licence check is done.
    ''' </summary>
    Function Main(Optional whileShowing As Action(Of Form1) = Nothing) As Form1
        Dim form As Form1 = Run(Function() Gold_StartupControl.My.MyProject.Forms.Form1)
        If Opened Is form Then Return form
        Opened = form
        Post(Sub() form.Show())
        If whileShowing IsNot Nothing Then whileShowing(form)
        Wait(Function() Run(Function() form.timNeaktivováno.Enabled AndAlso form.lbSeznam.Items.Count > 0))
        Return form
    End Function

    ''' <summary>Closes the main window once its licence countdown lets it close, as a user must wait.</summary>
    Sub CloseMain()
        If Opened Is Nothing Then Return
        Dim form As Form1 = Opened
        Wait(Function() Run(Function() Not form.timNeaktivováno.Enabled), 75)
        Run(Sub() form.Close())
        Wait(Function() Run(Function() form.IsDisposed))
        ' The program ends with its main window; so do the dialog's and the starter's default instances.
        Run(Sub()
                Gold_StartupControl.My.MyProject.Forms.ProgramForm = Nothing
                Gold_StartupControl.My.MyProject.Forms.Starter = Nothing
            End Sub)
        Opened = Nothing
    End Sub

    ''' <summary>Clicks a button in the strip of a caption or header, found by its text or unique name.</summary>
    Sub ClickStrip(owner As Control, textOrName As String)
        Post(Sub() owner.Controls.OfType(Of ToolStrip)().First().Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = textOrName OrElse i.Name = textOrName).PerformClick())
    End Sub

    ''' <summary>Clicks an item of an open menu.</summary>
    Sub ClickMenu(menu As KryptonContextMenu, text As String)
        Dim strip As ContextMenuStrip = MenuOf(menu)
        Wait(Function() Run(Function() strip.Visible))
        Post(Sub() strip.Items.OfType(Of ToolStripMenuItem)().First(Function(i) i.Text.StartsWith(text)).PerformClick())
    End Sub

    ''' <summary>The menu strip that the stand-in opens for a menu.</summary>
    Function MenuOf(menu As KryptonContextMenu) As ContextMenuStrip
        Return Run(Function() CType(GetType(KryptonContextMenu).GetField("Strip", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(menu), ContextMenuStrip))
    End Function

    ''' <summary>The panels in a column's slots, each with the entry's name it shows; on the UI thread.</summary>
    Private Function Panels(column As Control) As IEnumerable(Of KeyValuePair(Of String, PanReminder))
        Return column.Controls.Cast(Of Control)().SelectMany(Function(slot) slot.Controls.OfType(Of PanReminder)()).Select(Function(p) New KeyValuePair(Of String, PanReminder)(p.Controls.OfType(Of Label)().First().Text, p))
    End Function

    ''' <summary>The entries that a column of the main window shows, by their panels.</summary>
    Function Shown(column As Control) As String()
        Return Run(Function() Panels(column).Select(Function(p) p.Key).ToArray())
    End Function

    ''' <summary>Clicks an entry's panel in a column, as a user selects it.</summary>
    Sub Choose(column As Control, name As String)
        Run(Sub()
                Dim panel As PanReminder = Panels(column).First(Function(p) p.Key = name).Value
                GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(panel, {EventArgs.Empty})
            End Sub)
    End Sub

    ''' <summary>Rebuilds the main window's lists with its "Načíst znovu" button.</summary>
    Sub Reload()
        Dim form As Form1 = Main()
        ClickStrip(form.KryptonHeaderGroup1, "Načíst znovu")
        Run(Sub() Application.DoEvents())
    End Sub

    Function RunKey(hive As RegistryKey, name As String) As RegistryKey
        Return hive.CreateSubKey(Version & name)
    End Function

    Function Ran() As String()
        If Not File.Exists(Folder & "/ran.txt") Then Return New String() {}
        Return File.ReadAllLines(Folder & "/ran.txt")
    End Function

    ''' <summary>Writes a Windows shortcut (.lnk) whose LinkInfo names the target as its local path.</summary>
    Sub WriteShortcut(path As String, target As String)
        Dim name As Byte() = Text.Encoding.UTF8.GetBytes(target & Chr(0))
        Using writer As New BinaryWriter(File.Create(path))
            writer.Write(&H4C)
            writer.Write(New Guid("00021401-0000-0000-C000-000000000046").ToByteArray())
            writer.Write(2) ' HasLinkInfo
            writer.Write(New Byte(&H4C - 24 - 1) {})
            Dim volume As Byte() = {&H11, 0, 0, 0, 3, 0, 0, 0, 0, 0, 0, 0, &H10, 0, 0, 0, 0}
            writer.Write(&H1C + volume.Length + name.Length)
            writer.Write(&H1C)
            writer.Write(1) ' VolumeIDAndLocalBasePath
            writer.Write(&H1C)
            writer.Write(&H1C + volume.Length)
            writer.Write(0)
            writer.Write(&H1C + volume.Length + name.Length - 1)
            writer.Write(volume)
            writer.Write(name)
            writer.Write(0)
        End Using
    End Sub
End Module
