Imports System.IO
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits KryptonForm

    ''' <summary>
    ''' Unrolled form of ShowColumn for the delayed column. It fills Panel50 to Panel74 (slots 50 to
    ''' 74) in order with one PanReminder per entry of lbDelayed, at most 25, and stops once the
    ''' last entry has its panel.
    ''' </summary>
    Sub ShowDelayed()
        If lbDelayed.Items(0) = "" Then
        Else
            ' ItemDelayed is set before each PanReminder is constructed, so each pair of lines
            ' must keep this order. For example, the third entry gets ItemDelayed = 2 and lands in
            ' Panel52.
            ItemDelayed = 0
            Panel50.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 1 Then
                Exit Sub
            End If
            ' specEfekty holds text, so only the exact string "True" turns on a repaint after each
            ' panel, which makes the panels appear one at a time.
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 1
            Panel51.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 2 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 2
            Panel52.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 3 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 3
            Panel53.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 4 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 4
            Panel54.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 5 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 5
            Panel55.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 6 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 6
            Panel56.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 7 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 7
            Panel57.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 8 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 8
            Panel58.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 9 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 9
            Panel59.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 10 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 10
            Panel60.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 11 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 11
            Panel61.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 12 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 12
            Panel62.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 13 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 13
            Panel63.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 14 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 14
            Panel64.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 15 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 15
            Panel65.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 16 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 16
            Panel66.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 17 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 17
            Panel67.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 18 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 18
            Panel68.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 19 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 19
            Panel69.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 20 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 20
            Panel70.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 21 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 21
            Panel71.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 22 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 22
            Panel72.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 23 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 23
            Panel73.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 24 Then
                Exit Sub
            End If
            If specEfekty = "True" Then Me.Refresh()
            ItemDelayed = 24
            Panel74.Controls.Add(New PanReminder)
            If lbDelayed.Items.Count = 25 Then
                Exit Sub
            End If
            ' Entries beyond the 25th are never placed in any slot.
            If specEfekty = "True" Then Me.Refresh()
        End If

    End Sub

    Public Sub KontrolaAktualizace()
        Try
            ' RenameFile fails when the target already exists, so a dwn.txt left from an earlier
            ' check is removed before the new copy is renamed into place.
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn.txt") Then _
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            ' The arguments give no user name or password, no progress dialog, a timeout of 99999
            ' milliseconds and overwrite on, so an old "dwn" is replaced. A failed download jumps
            ' to the outer Catch.
            My.Computer.Network.DownloadFile("http://appsite.example/aktual/vergsc.txt", My.Application.Info.DirectoryPath & "\dwn", Nothing, Nothing, False, 99999, True)
            If My.Computer.FileSystem.FileExists(My.Application.Info.DirectoryPath & "\dwn") Then _
                My.Computer.FileSystem.RenameFile(My.Application.Info.DirectoryPath & "\dwn", "dwn.txt")
            Try
                ' File number 1 is fixed, which is why the Catch closes it too: a read that throws
                ' would otherwise leave number 1 open for the next FileOpen.
                FileOpen(1, My.Application.Info.DirectoryPath & "\dwn.txt", OpenMode.Input)
                ' Only the first line of the file is taken as the version, and it stays a string.
                netverze = LineInput(1)
                FileClose(1)
            Catch ex As Exception
                FileClose(1)
                ' "0.01" marks a failed check, and RunWorkerCompleted tests for this exact text.
                netverze = "0.01"
                ' This runs on the worker's thread; the button belongs to the window's.
                Invoke(Sub() HbtnAktualNelze.Visible = True)
            End Try
        Catch ex2 As Exception
            ' A failed download or rename ends here with the same marker. Any dwn.txt is then
            ' removed, and a second failure is ignored.
            netverze = "0.01"
            Try
                My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath & "\dwn.txt")
            Catch ex3 As Exception
            End Try
        End Try
    End Sub

    Public Sub KontrolaAktivace()
        Dim nactenyklic As String
        nactenyklic = ini.ReadString("Activate", "Key", "0100-1000-0000-1111")
        Try
            nactenyklic = nactenyklic.Replace("-", "")
            ' The digits after the first two are divided by the number that the first two digits
            ' form, and the quotient becomes text again. With the default key, "0100100000001111"
            ' gives 100000001111 / 1, which is the 12-character "100000001111".
            nactenyklic = Int(nactenyklic.Remove(0, 2)) / Int(nactenyklic.Substring(0, 2))
            ' Results of 9 to 11 characters are left-padded with zeros to 12 so that four
            ' characters exist at index 8. A shorter result makes the Substring below throw, and
            ' the Catch then leaves aktivováno False.
            If nactenyklic.Length = 11 Then
                nactenyklic = "0" & nactenyklic
            ElseIf nactenyklic.Length = 10 Then
                nactenyklic = "00" & nactenyklic
            ElseIf nactenyklic.Length = 9 Then
                nactenyklic = "000" & nactenyklic
            End If

            ' The four characters at indexes 8 to 11 decide the result. For the default key they
            ' are "1111".
            nactenyklic = nactenyklic.Substring(8, 4)
            If nactenyklic = oznaceniprogramu Or nactenyklic = "9999" Then
                aktivováno = True
            Else
                aktivováno = False
            End If
        Catch ex As Exception
            ' Any failure in parsing, dividing or slicing the key leaves the program not
            ' activated.
            aktivováno = False
        End Try
    End Sub
    Private Sub KryptonButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HbtnAktivace.Style = CType(15, ComponentFactory.Krypton.Toolkit.PaletteButtonStyle)
    End Sub

    Private Sub KryptonButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ProgramForm.ShowDialog()
    End Sub

    Private Sub HbtnAktualizace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualizace.Click
        If KryptonMessageBox.Show("Novější verze je k dispozici. Chcete ji stáhnout?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim web As New WebBrowser
            web.Url = New Uri("https://appsite.example/download/gsc.exe")
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker's thread: the update check, then the activation check, then a download
    ''' that overwrites gscImport.ini next to the program. That download's failure is swallowed, so
    ''' RunWorkerCompleted still runs.
    ''' </summary>
    Private Sub bgwAktualizaceAktivac_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bgwAktualizaceAktivac.DoWork
        KontrolaAktualizace()
        KontrolaAktivace()
        Try
            My.Computer.Network.DownloadFile("http://appsite.example/aktual/gscExport.ini", My.Application.Info.DirectoryPath & "\gscImport.ini", Nothing, Nothing, False, 99999, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this on the thread that started the worker, normally the window's,
    ''' so controls are touched directly here. It reads netverze and aktivováno, which DoWork wrote.
    ''' </summary>
    Private Sub bgwAktualizaceAktivac_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bgwAktualizaceAktivac.RunWorkerCompleted

        ' The two versions are compared as strings, not as numbers.
        If netverze > pcverze Then
            HbtnAktualizace.Visible = True
        ElseIf netverze = "0.01" Then
            HbtnAktualNelze.Visible = True
        End If
        ' After a failed check the label shows the marker "0.01".
        ProgramForm.lblNejnovějšíVerze.Text = "Nejnovější verze: " & netverze

        If aktivováno = False Then
            ' When not activated, the countdown in timNeaktivováno_Tick starts and ProgramForm's
            ' activation controls are enabled.
            timNeaktivováno.Enabled = True
            ProgramForm.HbtnAktivaceOnline.Visible = True
            ProgramForm.gbOnlineAktivace.Enabled = True
            ProgramForm.gbOfflineAktivace.Enabled = True
            ProgramForm.lblAktivováno.Visible = False
        Else
            HbtnAktivace.Visible = False
            ProgramForm.gbOnlineAktivace.Enabled = False
            ProgramForm.gbOfflineAktivace.Enabled = False
            ProgramForm.lblAktivováno.Visible = True
        End If
    End Sub

    Private Sub HbtnAktivace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktivace.Click, cmiAktivace.Click
        ' InternCommand is set before the modal dialog opens. The same handler serves both the
        ' button and the context menu item.
        InternCommand = "Aktivace"
        ProgramForm.ShowDialog()
    End Sub

    Private Sub HbtnAktualNelze_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HbtnAktualNelze.Click
        If KryptonMessageBox.Show("Nepodařilo se zkontrolovat aktualizaci." & vbNewLine & "Chcete přejít na web a ověřit aktuálnost tohoto programu?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Try
                ' Process.Start on an address opens it with the shell's handler. Any failure is
                ' ignored, so the click then does nothing.
                System.Diagnostics.Process.Start("http:\\appsite.example")
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub KryptonButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InternCommand = "Možnosti okna"
        myGoldMenuButton.Checked = ButtonCheckState.Checked
        ProgramForm.ShowDialog()
    End Sub

    Private Sub niNotify_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles niNotify.MouseDoubleClick
        niNotify.Visible = False
        Me.Show()
        ' The If converts the INI text to Boolean, so "True" and "False" work and other text
        ' throws. The taskbar button is only ever switched on here, never off.
        If ini.ReadString("General", "OnTask", "True") Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Private Sub niNotify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles niNotify.Click
        niNotify.Visible = False
        Me.Show()
        ' These are the same steps as the double-click handler, so a single click restores the
        ' window too. Keep the two handlers in step.
        If ini.ReadString("General", "OnTask", "True") Then Me.ShowInTaskbar = True
        Me.WindowState = FormWindowState.Normal
    End Sub

    Public Sub zápisJumplistu()
        Try
            ' Changes reach the taskbar through Refresh at the end. A throw partway through is
            ' swallowed by the empty Catch.
            MYjumplist = Microsoft.WindowsAPICodePack.Taskbar.JumpList.CreateJumpList()
            MYjumplist.ClearAllUserTasks()
            Dim cat1 As New Microsoft.WindowsAPICodePack.Taskbar.JumpListCustomCategory("Úkoly")
            Dim catNejo As New Microsoft.WindowsAPICodePack.Taskbar.JumpListCustomCategory("Nejoblíbenější poznámka")
            Dim cat2 As New Microsoft.WindowsAPICodePack.Taskbar.JumpListCustomCategory("Online")
            ' The favourite-note category is added only when its name is set and its file still
            ' exists, so a deleted file leaves the whole category out.
            If ini.ReadString("JumpList", "Item1Name") <> "" And My.Computer.FileSystem.FileExists(ini.ReadString("JumpList", "Item1Path")) = True Then
                Dim ItemNejo As New Microsoft.WindowsAPICodePack.Taskbar.JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
                ItemNejo.Title = ini.ReadString("JumpList", "Item1Name")
                ' The path is wrapped in quotes so that a path with spaces reaches the program as
                ' one argument.
                ItemNejo.Arguments = """" & ini.ReadString("JumpList", "Item1Path") & """"
                catNejo.AddJumpListItems(ItemNejo)
                MYjumplist.AddCustomCategories(catNejo)
            End If

            ' Each task relaunches this executable with its own argument: "actme", "backup" or
            ' "manager".
            Dim Item10 As New Microsoft.WindowsAPICodePack.Taskbar.JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            Item10.Title = "Aktivovat program"
            Item10.Arguments = "actme"
            cat1.AddJumpListItems(Item10)

            Dim Item11 As New Microsoft.WindowsAPICodePack.Taskbar.JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            Item11.Title = "Zálohování poznámek"
            Item11.Arguments = "backup"
            cat1.AddJumpListItems(Item11)

            Dim Item12 As New Microsoft.WindowsAPICodePack.Taskbar.JumpListLink(System.Reflection.Assembly.GetExecutingAssembly().Location, Me.Text)
            Item12.Title = "Manažer poznámek"
            Item12.Arguments = "manager"
            cat1.AddJumpListItems(Item12)

            MYjumplist.AddCustomCategories(cat1)

            ' This link opens the program's web address rather than relaunching the executable.
            cat2.AddJumpListItems(New Microsoft.WindowsAPICodePack.Taskbar.JumpListLink("http:\\appsite.example", "Navštívit web programu"))
            MYjumplist.AddCustomCategories(cat2)
            MYjumplist.Refresh()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub timNeaktivováno_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timNeaktivováno.Tick
        ' The text shows the current count, and then the count drops by one. A start value of 3
        ' shows 3, 2, 1 and 0, and the tick that sets 0 also reaches -1, which hides the countdown
        ' and shows HbtnAktivace.
        HbtnNeaktivováno.Text = "Neaktivováno, počkejte prosím..." & neaktivovanéZdržení
        neaktivovanéZdržení = neaktivovanéZdržení - 1
        If neaktivovanéZdržení = -1 Then
            timNeaktivováno.Enabled = False
            HbtnNeaktivováno.Visible = False
            HbtnAktivace.Visible = True
            KryptonGroup2.Visible = False
        Else
            HbtnNeaktivováno.Visible = True
            ' While the countdown runs, KryptonGroup2 gets a fixed size of 300 by 461 on every
            ' tick.
            KryptonGroup2.Size = New Size(300, 461)
            KryptonGroup2.Visible = True
        End If

    End Sub

    Private Sub cmiOProgramu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiOProgramu.Click
        InternCommand = "O programu"
        myGoldMenuButton.Checked = ButtonCheckState.Checked
        ProgramForm.ShowDialog()
    End Sub

    Private Sub KryptonButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        myGoldMenuButton.Checked = ButtonCheckState.Checked
        Starter.ShowDialog()
    End Sub

    Private Sub cmiZavřítProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiZavřítProgram.Click
        Me.Close()
    End Sub

    Private Sub cmiMožnostiOkna_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiMožnostiOkna.Click
        InternCommand = "Možnosti okna"
        myGoldMenuButton.Checked = ButtonCheckState.Checked
        ProgramForm.ShowDialog()
    End Sub

    Private Sub lblNázevPoložky_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblNázev.TextChanged
        ' lblZdrojPoložky picks the INI file that holds the entry. Any other text leaves the three
        ' labels as the previous entry set them, and the rest of the method still works from them.
        If lblZdrojPoložky.Text = "Allowed" Then
            lblClearPath.Text = iniItems.ReadString(lblNázev.Text, "Path", Nothing)
            lblFullpath.Text = iniItems.ReadString(lblNázev.Text, "FullPath", Nothing)
            lblUmístění.Text = iniItems.ReadString(lblNázev.Text, "From", Nothing)
            ' KryptonContextMenuItem2 is enabled only for blocked entries.
            KryptonContextMenuItem2.Enabled = False
            ' Only delayed entries have a delay, read from iniSaveD under "Del" with 0 when
            ' missing. The other sources reset the slider to 0.
            tbOpoždění.Value = 0
        ElseIf lblZdrojPoložky.Text = "Blocked" Then
            lblClearPath.Text = iniBlocked.ReadString(lblNázev.Text, "Path", Nothing)
            lblFullpath.Text = iniBlocked.ReadString(lblNázev.Text, "FullPath", Nothing)
            lblUmístění.Text = iniBlocked.ReadString(lblNázev.Text, "From", Nothing)
            KryptonContextMenuItem2.Enabled = True
            tbOpoždění.Value = 0
        ElseIf lblZdrojPoložky.Text = "Delayed" Then
            lblClearPath.Text = iniDelayed.ReadString(lblNázev.Text, "Path", Nothing)
            lblFullpath.Text = iniDelayed.ReadString(lblNázev.Text, "FullPath", Nothing)
            lblUmístění.Text = iniDelayed.ReadString(lblNázev.Text, "From", Nothing)
            KryptonContextMenuItem2.Enabled = False
            tbOpoždění.Value = iniSaveD.ReadInteger(lblNázev.Text, "Del", 0)
        End If
        ' Setting lblExistuje raises lblExistuje_TextChanged, which swaps the existence image.
        If My.Computer.FileSystem.FileExists(lblClearPath.Text) Then
            lblExistuje.Text = "Ano"
        Else
            lblExistuje.Text = "Ne"
        End If
        Try
            ' iconimage stores the bitmap in ikona as well as returning it, and this handler reads
            ' ikona rather than the return value.
            iconimage(lblClearPath.Text, 45, 45)
            KryptonGroup1.StateCommon.Back.Image = ikona
        Catch ex As Exception
            KryptonGroup1.StateCommon.Back.Image = My.Resources.point_header
        End Try
        ' Export values 0 to 6 and a missing value (read as 99) each pick an image. Any other
        ' number keeps the image of the previous entry.
        Select Case iniImport.ReadInteger("Export", lblNázev.Text, 99)
            Case 6 : lblNázev.Values.Image = My.Resources.E900
            Case 5 : lblNázev.Values.Image = My.Resources.E901
            Case 4 : lblNázev.Values.Image = My.Resources.E902
            Case 3 : lblNázev.Values.Image = My.Resources.E903
            Case 2 : lblNázev.Values.Image = My.Resources.E904
            Case 1 : lblNázev.Values.Image = My.Resources.E905
            Case 0 : lblNázev.Values.Image = My.Resources.E906
            Case 99 : lblNázev.Values.Image = My.Resources.E999
        End Select
        ' Sestavení writes no FullPath for folder entries, so for them the clear path is shown in
        ' its place.
        If lblFullpath.Text = "" Then lblFullpath.Text = lblClearPath.Text
    End Sub

    Public Function iconimage(ByVal path As String, ByVal width As Integer, ByVal height As Integer) As Image
        ' A failure throws, so the caller shows its placeholder rather than the icon of the entry before.
        Using ico As Icon = Icon.ExtractAssociatedIcon(path), img As Image = ico.ToBitmap
            ' The scaled Bitmap is a new image, so it outlives the icon and the first bitmap,
            ' which the Using block disposes.
            iconimage = New Bitmap(img, width, height)
        End Using
        ' ikona is shared form state that lblNázevPoložky_TextChanged reads right after this call.
        ikona = iconimage
    End Function

    ''' <summary>The 75 slots of the three columns, gp001 first and then Panel1 to Panel74.</summary>
    Private Function Slot(index As Integer) As Panel
        ' Slot 0 is gp001, which is not named PanelN.
        If index = 0 Then Return gp001
        ' Find searches nested controls and takes the first match. A missing name throws, because
        ' an empty array has no index 0.
        Return KryptonPanel1.Controls.Find("Panel" & index, True)(0)
    End Function

    Sub ClearPanels()
        ' Slots 0 to 74 cover all three columns: allowed 0 to 24, blocked 25 to 49, delayed 50 to
        ' 74.
        For i As Integer = 0 To 74
            ' The child list is copied first because disposing a control removes it from its
            ' parent's collection, which would change that collection while it is being
            ' enumerated.
            For Each panel As Control In Slot(i).Controls.Cast(Of Control).ToArray()
                panel.Dispose()
            Next
        Next
    End Sub

    Sub ShowAllowed()
        ' The allowed list fills slots 0 to 24, so its first panel goes into gp001.
        ShowColumn(lbSeznam, 0, ItemAllowed)
    End Sub

    Sub ShowBlocked()
        ' The blocked list starts at slot 25, so entry i goes to Panel(25 + i). For example, entry
        ' 3 goes into Panel28.
        ShowColumn(lbBlocked, 25, ItemBlocked)
    End Sub

    ''' <summary>
    ''' What ShowDelayed does for its column: a PanReminder for each entry of the list, at most 25,
    ''' each made while item holds the entry's index.
    ''' </summary>
    Private Sub ShowColumn(list As ListBox, firstSlot As Integer, ByRef item As Integer)
        For i As Integer = 0 To 24
            ' Count is tested first, so an empty list never reads Items(0). An empty first entry
            ' shows nothing at all.
            If i = list.Items.Count OrElse list.Items(0) = "" Then Exit Sub
            ' item is ByRef, so this writes straight into ItemAllowed or ItemBlocked before the
            ' PanReminder is constructed.
            item = i
            Slot(firstSlot + i).Controls.Add(New PanReminder)
            If specEfekty = "True" Then Me.Refresh()
        Next
    End Sub

    ''' <summary>
    ''' The target path that a Windows shortcut (.lnk) names: the local base path in its LinkInfo.
    ''' A file that is no shortcut, or names no local path, throws.
    ''' </summary>
    Function getShortcutPath(ByVal path As String) As String
        Dim data As Byte() = IO.File.ReadAllBytes(path)
        ' The first four bytes of a shell link hold its header size, which the format fixes at
        ' 0x4C. A shorter file or any other value is rejected.
        If data.Length < &H4C OrElse BitConverter.ToInt32(data, 0) <> &H4C Then Throw New IO.InvalidDataException("Soubor není zástupce: " & path)
        ' LinkFlags sit at offset 0x14 of the header, and their bits 0 and 1 are read below.
        Dim flags As Integer = BitConverter.ToInt32(data, &H14)
        Dim linkInfo As Integer = &H4C
        ' HasLinkTargetIDList: the ID list, with its size first, comes before the LinkInfo.
        If (flags And 1) <> 0 Then linkInfo += 2 + BitConverter.ToUInt16(data, linkInfo)
        ' HasLinkInfo, and in it VolumeIDAndLocalBasePath.
        If (flags And 2) = 0 OrElse (BitConverter.ToInt32(data, linkInfo + 8) And 1) = 0 Then Throw New IO.InvalidDataException("Zástupce nemá místní cestu: " & path)
        ' The field at offset 16 of the LinkInfo is the offset of the local base path. It counts
        ' from the start of the LinkInfo, not from the start of the file.
        Dim start As Integer = linkInfo + BitConverter.ToInt32(data, linkInfo + 16)
        ' The path ends at the first zero byte and is decoded with the platform's default
        ' encoding. With no terminator, IndexOf returns -1 and the negative length throws.
        Return System.Text.Encoding.Default.GetString(data, start, Array.IndexOf(data, CByte(0), start) - start)
    End Function

    Private Sub KryptonButton1_Click_2(sender As Object, e As EventArgs) Handles KryptonButton1.Click
        KryptonPanel2.Visible = False
    End Sub

    Private Sub lblUmístění_TextChanged(sender As Object, e As EventArgs) Handles lblUmístění.TextChanged
        Select Case lblUmístění.Text
            Case "FA", "FC", "RA", "RC"
                ' The four codes double as resource names, so each needs an image resource of
                ' exactly that name. GetObject returns Nothing for a missing one.
                pbUmístění.Image = My.Resources.ResourceManager.GetObject(lblUmístění.Text)
            Case Else
                ' Any other text, including an empty From value, gets the NN image.
                pbUmístění.Image = My.Resources.NN
        End Select
    End Sub

    Private Sub lblExistuje_TextChanged(sender As Object, e As EventArgs) Handles lblExistuje.TextChanged
        ' Only the exact text "Ano" counts as existing, and lblNázevPoložky_TextChanged writes
        ' either "Ano" or "Ne".
        pbExist.Image = If(lblExistuje.Text = "Ano", My.Resources.FE, My.Resources.FM)
    End Sub

    Private Sub lblFullpath_Click(sender As Object, e As EventArgs) Handles lblFullpath.Click
        ' A click shows the whole text of lblFullpath, with any quotes and arguments, in a message
        ' box.
        KryptonMessageBox.Show(lblFullpath.Text, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

End Class
