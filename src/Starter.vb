' A startup launcher form that runs a list of programs, each at its own delay in seconds, then
' closes itself. On load it applies the colour style from set.ini. It also builds a list of "DDD
' name" entries from the sections of SaveD.ini, where DDD is the delay padded to three digits. A
' one-second-style timer counts ticks in lblSekunda and launches each entry whose prefix matches
' the count. After each tick it shows icons for the current program and the next three.
Imports ComponentFactory.Krypton.Toolkit
Imports Gold_StartupControl.workIni
Public Class Starter
    ''' <summary>
    ''' Each section of this file is one launch entry, keyed by "Del" (delay), "FP" (full command
    ''' line) and "CP" (program path).
    ''' </summary>
    Dim iniSaveD As New IniReader(My.Application.Info.DirectoryPath + "\SaveD.ini")

    Dim ini As New IniReader(My.Application.Info.DirectoryPath + "\set.ini")
    Private ikona As Image

    Private Sub Starter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim styl As String
        ' A style string that matches no branch leaves the palette of Form1 unchanged.
        styl = ini.ReadString("General", "GrStyle", "2010 Blue")
        If styl = "2007 Blue" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Blue
        ElseIf styl = "2007 Silver" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Silver
        ElseIf styl = "2007 Black" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2007Black
        ElseIf styl = "2010 Blue" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Blue
        ElseIf styl = "2010 Silver" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Silver
        ElseIf styl = "2010 Black" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Office2010Black

        ElseIf styl = "2003 Office" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.ProfessionalSystem

        ElseIf styl = "SparkleBlue" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.SparkleBlue
        ElseIf styl = "System" Then
            Form1.KryptonPalette1.BasePaletteMode = ComponentFactory.Krypton.Toolkit.PaletteMode.Global
        End If
        ' Puts the form in the bottom-right corner of the working area, so it sits above the
        ' taskbar.
        Me.Location = New Point(My.Computer.Screen.WorkingArea.Width - Me.Width, My.Computer.Screen.WorkingArea.Height - Me.Height)
        For i = 0 To iniSaveD.GetSectionNames().Count - 1
            lbDelay.Items.Add(iniSaveD.GetSectionNames()(i))
        Next
        Dim s As String
        For I = 0 To lbDelay.Items.Count - 1
            ' A delay of 7 becomes "007" and 42 becomes "042", so every entry starts with a
            ' three-character prefix that Timer1_Tick compares as text.
            s = iniSaveD.ReadInteger(lbDelay.Items.Item(I), "Del", 0)
            If s < 10 Then
                s = "00" & s
            ElseIf s < 100 Then
                s = "0" & s
            End If
            ListBox1.Items.Add(s & " " & lbDelay.Items.Item(I))
        Next
        ' When the first entry is "000 ", the form keeps its designer opacity and the timer shows
        ' the "nothing to launch" message.
        If ListBox1.Items(0) = "000 " Then
            Exit Sub
        End If
        Me.Opacity = 1
    End Sub


    ''' <summary>
    ''' Index of the entry launched last; it stays at -1 until the first launch.
    ''' </summary>
    Dim lastStart As Integer = -1
    ''' <summary>
    ''' Slot 0 counts the programs launched so far; slot 1 holds the tick at which the form closes,
    ''' seven ticks after the latest launch.
    ''' </summary>
    Dim spuštěno(1) As Integer
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' The label holds the tick count itself, which goes through implicit string and number
        ' conversions; the form closes at 120 whatever is still pending.
        lblSekunda.Text = lblSekunda.Text + 1
        If lblSekunda.Text = "120" Then
            Me.Close()
        End If
        If spuštěno(0) = ListBox1.Items.Count Then
            lblChyba.Text = "Zpráva: Spouštění hotovo"
            lblChyba.Visible = True
            ' Once every entry has launched, the form waits until the stored closing tick; for
            ' example, a last launch at tick 15 closes the form at tick 22.
            If lblSekunda.Text = spuštěno(1) Then
                Me.Close()
            End If
        ElseIf ListBox1.Items(0) = "000 " Then
            lblChyba.Text = "Zpráva: Žádné položky ke spouštění"
            If lblSekunda.Text = 3 Then
                Me.Close()
            End If
        End If
        Dim o(1) As String
        o(0) = lblSekunda.Text
        ' The count is padded the same way as the list prefixes, so tick 5 gives "005".
        If o(0) < 10 Then
            o(0) = "00" & o(0)
        ElseIf o(0) < 100 Then
            o(0) = "0" & o(0)
        End If

        o(1) = o(0)

        For i = 0 To ListBox1.Items.Count - 1
            KryptonLabel1.Text = ListBox1.Items.Item(i).ToString.Substring(0, 3) & vbNewLine & o(0)

            ' Each matching prefix launches the entry at lastStart rather than at i, so entries
            ' run in list order, one per match.
            If ListBox1.Items.Item(i).ToString.Substring(0, 3) = o(0) Then
                lastStart += 1
                Try

                    ' Remove(0, 4) strips the "DDD " prefix, leaving the section name.
                    lblNázev.Text = ListBox1.Items.Item(lastStart).ToString.Remove(0, 4)

                    Dim Params(2) As String
                    Params(0) = iniSaveD.ReadString(ListBox1.Items.Item(lastStart).ToString.Remove(0, 4), "FP", "")
                    ' The program path (CP) is cut out of the full command line (FP) to leave the
                    ' arguments, e.g. FP "C:\a.exe" -x "a b" with CP C:\a.exe gives -x "a b". Only the
                    ' quotes and spaces before the arguments are removed.
                    Params(2) = Params(0).Replace(iniSaveD.ReadString(ListBox1.Items.Item(lastStart).ToString.Remove(0, 4), "CP", ""), """")
                    Params(2) = Params(2).TrimStart(""""c).Trim()
                    Process.Start(iniSaveD.ReadString(ListBox1.Items.Item(lastStart).ToString.Remove(0, 4), "CP", ""), Params(2))

                    spuštěno(0) += 1
                    ' Process.Start returning without an exception counts as a launch; an
                    ' exception leaves both counters unchanged and shows its message.
                    spuštěno(1) = lblSekunda.Text + 7

                Catch ex As Exception
                    lblChyba.Text = "Chyba: " & ex.Message
                    lblChyba.Visible = True
                End Try
            End If
        Next

        Try
            ' Before the first launch lastStart is -1, so Items.Item throws and the placeholder
            ' image is used. Past the end of the list, the same happens.
            iconimage(iniSaveD.ReadString(ListBox1.Items.Item(lastStart).ToString.Remove(0, 4), "CP", ""), 45, 45)
            gbSpouští.StateCommon.Back.Image = ikona
        Catch ex As Exception
            gbSpouští.StateCommon.Back.Image = My.Resources.point_header
        End Try

        Try
            ' The next three entries are previewed at 20×20 pixels; any missing entry or
            ' unreadable icon falls back to the placeholder.
            iconimage(iniSaveD.ReadString(ListBox1.Items.Item(lastStart + 1).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříští.StateCommon.Back.Image = ikona
        Catch ex As Exception
            gbPříští.StateCommon.Back.Image = My.Resources.point_header
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items.Item(lastStart + 2).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus.StateCommon.Back.Image = ikona
        Catch ex As Exception
            gbPříštíPlus.StateCommon.Back.Image = My.Resources.point_header
        End Try
        Try
            iconimage(iniSaveD.ReadString(ListBox1.Items.Item(lastStart + 3).ToString.Remove(0, 4), "CP", ""), 20, 20)
            gbPříštíPlus1.StateCommon.Back.Image = ikona
        Catch ex As Exception
            gbPříštíPlus1.StateCommon.Back.Image = My.Resources.point_header
        End Try
    End Sub

    ''' <summary>
    ''' On failure it throws, so callers show their placeholder rather than the last icon that
    ''' loaded.
    ''' </summary>
    Public Function iconimage(ByVal path As String, ByVal width As Integer, ByVal height As Integer) As Image
        ' The scaled copy is made before Using disposes the icon and its full-size bitmap. The
        ' result also goes into ikona, which the timer reads instead of the return value.
        Using exeIcon As Icon = System.Drawing.Icon.ExtractAssociatedIcon(path), full As Image = exeIcon.ToBitmap
            ikona = New Bitmap(full, width, height)
        End Using
        Return ikona
    End Function

    Private Sub ButtonSpecAny2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonSpecAny2.Click
        If KryptonMessageBox.Show("Opravdu chcete zrušit spouštění?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Me.Close()
        End If
    End Sub

    Private Sub lblChyba_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblChyba.Click
        KryptonMessageBox.Show(lblChyba.Text, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

    End Sub

    Private Sub cmiZavřít_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiZavřít.Click
        Me.Close()
    End Sub

    Private Sub cmiPřerušitSpouštění_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiPřerušitSpouštění.Click
        ' Stopping the timer also halts the 120-tick auto-close, so the form then stays open until
        ' closed by hand.
        Timer1.Enabled = False
        lblChyba.Text = "Spouštění přerušeno"
    End Sub

    Private Sub cmiSpustitHlavníProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmiSpustitHlavníProgram.Click
        Try

            ' Path.Combine joins with the folder separator of the system; under Mono a "\" joined here
            ' would make the main program take the folder above as its own and fail to start.
            Process.Start(IO.Path.Combine(My.Application.Info.DirectoryPath, "Gold! StartupControl.exe"))

        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        End Try
    End Sub
End Class
