' Handles the main window's start and close: Load restores position, size, opacity, palette and
' the first-use stamp from ini, and Shown then tests registry and folder write access, restarts
' through a helper program when the folder test fails, and starts the background worker.
' Deactivate hides a minimized window to the tray when the setting allows it. FormClosing refuses
' to close while HbtnNeaktivováno is visible; otherwise it saves the window bounds, pings the
' download counter when the stored stamp is old, and runs the export mail. The stamp written in
' Load is the value FormClosing compares.
Imports System.Windows.Forms
Imports System.IO
Imports System.Security
Imports System.ComponentModel
Imports System.Net.Mail
Imports ComponentFactory.Krypton.Toolkit
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    Private Sub Form1_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        ' The stored text "True" or "False" is converted to Boolean by And, so a value that is not
        ' Boolean text throws here.
        If WindowState = FormWindowState.Minimized And ini.ReadString("General", "HideToSysTray", "False") Then
            niNotify.Visible = True
            Me.Hide()
            ShowInTaskbar = False
        End If
    End Sub
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If HbtnNeaktivováno.Visible Then
            KryptonMessageBox.Show("Program je neaktivován, počkejte prosím", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            e.Cancel = True
        Else
            ' A window that fills the working area, is maximized, is minimized, or is exactly half
            ' the working width keeps its last saved bounds; only other sizes are written.
            If Me.Size.Width = My.Computer.Screen.WorkingArea.Width And Me.Size.Height = My.Computer.Screen.WorkingArea.Height Then

            ElseIf Me.WindowState = FormWindowState.Maximized Or Me.WindowState = FormWindowState.Minimized Or Me.Size.Width = My.Computer.Screen.WorkingArea.Width / 2 Then
            Else
                ini.Write("General", "LocX", Me.Location.X)
                ini.Write("General", "LocY", Me.Location.Y)
                ini.Write("General", "SizX", Me.Size.Width)
                ini.Write("General", "SizY", Me.Size.Height)
            End If

            Dim Version As Single
            If Version = oznaceniprogramu Then Exit Sub
            ' The stamp is years since 2000 plus day-of-year over 1000, so year offset 12 and day
            ' 250 give 12.25.
            Dim StableVer As Single = (Today.Year - 2000) + CSng(Today.DayOfYear / 1000)
            Try
                ' If the read or its conversion to Single fails, Version stays 0, which falls
                ' under the threshold below.
                Version = ini.ReadString("General", "v" & oznaceniprogramu)
            Catch ex As Exception
            End Try
            ' 0.015 is fifteen days on this scale: a stamp of 12.25 triggers from day 266 of that
            ' year on. A new year always triggers, since the year step is 1.
            If Version < (StableVer - 0.015) Then
                ' Rewriting the stamp with oznaceniprogramu is what later closes compare against.
                ini.Write("General", "v" & oznaceniprogramu, oznaceniprogramu)
                Process.Start("http://www.blueboard.cz/dcounter.php?hid=YOUR_COUNTER_ID&down=true&url=http://downloads.example/atwl/" & ATWL)
            End If

            ' Send defaults to True, so the export mail is sent on every close unless the setting
            ' is turned off.
            If ini.ReadBoolean("General", "Send", True) Then Me.hbtnExport_Click(Nothing, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Writes Export.ini anew, every entry's name with its list, and mails it to the program's site
    ''' through the server in set.ini. FormClosing calls it with Nothing arguments, and a failure is
    ''' swallowed so the window still closes.
    ''' </summary>
    Private Sub hbtnExport_Click(sender As Object, e As EventArgs) Handles hbtnExport.Click
        Try
            IO.File.Delete(My.Application.Info.DirectoryPath & "\Export.ini")
            Dim lists As ListBox() = {lbSeznam, lbBlocked, lbDelayed}
            Dim listNames As String() = {"Allowed", "Blocked", "Delayed"}
            For i As Integer = 0 To 2
                For Each name As String In lists(i).Items
                    ' Empty names are skipped. The list name is the value, so the mail shows which
                    ' list each entry came from.
                    If name <> "" Then iniExport.Write("Export", name, listNames(i))
                Next
            Next
            Using mail As New MailMessage("export@appsite.example", "export@appsite.example", Me.Text, Me.Text & " " & pcverze)
                mail.Attachments.Add(New Attachment(My.Application.Info.DirectoryPath & "\Export.ini"))
                Using client As New SmtpClient(ini.ReadString("General", "SmtpServer", "appsite.example"), ini.ReadInteger("General", "SmtpPort", 25))
                    client.Send(mail)
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Missing keys place the window at 150,150.
        Me.Location = New Point(ini.ReadInteger("General", "LocX", 150), ini.ReadInteger("General", "LocY", 150))
        ' Only the top-left corner is checked: it must lie in the working area of one of the screens.
        If Not Screen.AllScreens.Any(Function(s) s.WorkingArea.Contains(Me.Location)) Then
            KryptonMessageBox.Show("Pravděpodobně došlo k chybnému umístění okna. Jeho pozice byla resetována", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Location = New Point(0, 0)
        End If
        ' Missing keys keep the designer size.
        Me.Size = New Size(ini.ReadInteger("General", "SizX", Me.Size.Width), ini.ReadInteger("General", "SizY", Me.Size.Height))
        ' Opac is a percentage, so 80 gives opacity 0.8.
        Me.Opacity = ini.ReadInteger("General", "Opac", 100) / 100
        Me.TopMost = ini.ReadBoolean("General", "OnTop", False)
        Me.ShowInTaskbar = ini.ReadBoolean("General", "OnTask", True)

        setGraphicsEffects = ini.ReadBoolean("General", "GrEff", False)
        ' A style string that matches no case leaves the palette's mode as designed.
        Select Case ini.ReadString("General", "GrStyle", "2010 Blue")
            Case "2007 Blue"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
            Case "2007 Silver"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
            Case "2007 Black"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
            Case "2010 Blue"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
            Case "2010 Silver"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
            Case "2010 Black"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black
            Case "2003 Office"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem
            Case "SparkleBlue"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
            Case "System"
                Me.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        End Select

        ' ArgCommand is empty, so every argument matches and param ends as the last argument
        ' unchanged; with arguments a and b it is b.
        Dim ArgCommand = ""
        Dim param As String = ""
        For Each s As String In My.Application.CommandLineArgs
            If s.ToLower.StartsWith(ArgCommand) Then param = s.Remove(0, ArgCommand.Length)
        Next
        CommandInputArg = param

        ' The stamp is written only when none exists. FormClosing then skips the counter ping
        ' until fifteen days have passed.
        If ini.ReadString("General", "v" & oznaceniprogramu) = Nothing Then ini.Write("General", "v" & oznaceniprogramu, CStr((Today.Year - 2000) + CSng(Today.DayOfYear / 1000)))

        Me.KryptonPanel2.Dock = DockStyle.Fill
    End Sub
    Private Sub Form1_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Dim ex1, ex2, ex3, ex4 As Exception
        ' Each of the four attempts is wrapped on its own, so a failure in one hive does not stop
        ' the others. OpenSubKey returns Nothing when the key cannot be opened, and the resulting
        ' exception is swallowed here.
        Try
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("RunD")
        Catch ex1
        End Try
        Try
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("RunD")
        Catch ex2
        End Try
        Try
            My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Run-")
        Catch ex3
        End Try
        Try
            My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion", True).CreateSubKey("Run-")
        Catch ex4
        End Try

        Try
            ' Creating and deleting a folder named after the month number tests whether the
            ' program folder is writable. On failure the helper program is started and this
            ' instance exits before the worker runs.
            My.Computer.FileSystem.CreateDirectory(My.Application.Info.DirectoryPath & "\" & Now.Month)
            My.Computer.FileSystem.DeleteDirectory(My.Application.Info.DirectoryPath & "\" & Now.Month, FileIO.DeleteDirectoryOption.DeleteAllContents)
        Catch ex5 As Exception
            KryptonMessageBox.Show("Program bude restartován s příslušným oprávněním", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            Try
                Process.Start(My.Application.Info.DirectoryPath & "\Gold! XXX_UAC.exe")
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            InternCommand = "Application.Exit"
            Application.Exit()
            Exit Sub
        End Try

        ' The worker is started only after the write test passes.
        Me.bgwAktualizaceAktivac.RunWorkerAsync()
        Dim StableVer As String = "2.1.0"

        ' The tip is shown when the stored value differs from StableVer, and it is shown once for
        ' each such value.
        If ini.ReadString("General", "1stRun", "0.0") <> StableVer Then
            ' The menu opens 5 by 30 pixels inside the window's top-left corner, near the
            ' title-bar icon that the message points to.
            Dim pnt As New Point(Me.Location.X + 5, Me.Location.Y + 30)
            InternCommand = "1stRun"
            KryptonMessageBox.Show("Objevte menu ukryté pod ikonou programu v záhlaví okna", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            myGoldKontextMenu.Show(Nothing, pnt)
            ini.Write("General", "1stRun", StableVer)
            InternCommand = ""
        End If

        ' Sestavení runs last, after the first-run tip is closed.
        Sestavení()
    End Sub

End Class
