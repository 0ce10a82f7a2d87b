' Moves the selected startup entry between three states: allowed, blocked and delayed. A registry
' entry moves among the Run, Run- and RunD keys of the machine or user hive. A file entry moves
' between the startup folder and sibling folders whose names add a "-" or "D" suffix. Each handler
' reads the entry's "from" code (RA, RC, FA or FC) from the INI store that matches the current
' state, makes the move and calls Sestavení. Only when the move succeeded does it write the new
' state into lblZdrojPoložky, whose TextChanged handler redraws the icon and buttons. Delays are
' kept in iniSaveD, one section per entry name, with the keys Del, FP and CP.
Imports ComponentFactory.Krypton.Toolkit

Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Maps the state text to an icon and to the move buttons that make sense from that state.
    ''' Allowed enables block and delay, Blocked enables only allow, and Delayed enables
    ''' block-from-delay and the delay panel. Any other text only swaps in the neutral image and
    ''' leaves every button as it was.
    ''' </summary>
    Private Sub lblZdrojPoložky_TextChanged(sender As Object, e As EventArgs) Handles lblZdrojPoložky.TextChanged
        If lblZdrojPoložky.Text = "Allowed" Then
            PictureBox1.Image = My.Resources.state_A
            btnOpožděníZablokovat.Enabled = False
            panOdloženo.Enabled = True
            btnPovolit.Enabled = False
            btnBlokovat.Enabled = True
        ElseIf lblZdrojPoložky.Text = "Blocked" Then
            PictureBox1.Image = My.Resources.state_B
            btnOpožděníZablokovat.Enabled = False
            panOdloženo.Enabled = False
            btnPovolit.Enabled = True
            btnBlokovat.Enabled = False
        ElseIf lblZdrojPoložky.Text = "Delayed" Then
            PictureBox1.Image = My.Resources.state_D
            btnOpožděníZablokovat.Enabled = True
            panOdloženo.Enabled = True
            btnPovolit.Enabled = False
            btnBlokovat.Enabled = False
        Else
            PictureBox1.Image = My.Resources.state_N
        End If


    End Sub
    ''' <summary>
    ''' Allows a blocked entry, so its "from" code is read from iniBlocked rather than iniItems. In
    ''' each registry case the value is written to Run first and deleted from Run- second. An
    ''' exception in either step sets mv to False and keeps the state label unchanged.
    ''' </summary>
    Private Sub btnPovolit_Click(sender As Object, e As EventArgs) Handles btnPovolit.Click
        Dim mv As Boolean = True

        ' A name with no "from" key reads Nothing, which matches no Case, so nothing is moved and
        ' mv stays True.
        Select Case iniBlocked.ReadString(lblNázev.Text, "from", Nothing)
            Case "RA"
                Try
                    ' OpenSubKey returns Nothing when the key is missing, so the chained SetValue
                    ' throws and ends up in the Catch below, like an access-denied error.
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue(lblNázev.Text, lblFullpath.Text)
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).DeleteValue(lblNázev.Text)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "RC"
                Try
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue(lblNázev.Text, lblFullpath.Text)
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).DeleteValue(lblNázev.Text)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "FA"
                ' The common startup path comes from the Shell Folders value; the default
                ' "nothing" is only used when that value is absent.
                Dim složka As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
                Try
                    ' The returned list is discarded; the call only checks that the folder can be
                    ' read, and a failure clears mv.
                    My.Computer.FileSystem.GetFiles(složka)
                Catch ex As Exception
                    mv = False
                End Try
                Try
                    ' A blocked shortcut lives in the sibling folder, so for a folder ending in
                    ' Startup the move is from Startup-\name to Startup\name. With overwrite
                    ' False, an existing file of that name makes the move throw.
                    My.Computer.FileSystem.MoveFile(složka & "-\" & lblNázev.Text, složka & "\" & lblNázev.Text, False)

                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "FC"
                Dim složka As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                Try
                    My.Computer.FileSystem.GetFiles(složka)
                Catch ex As Exception

                End Try
                Try
                    My.Computer.FileSystem.MoveFile(složka & "-\" & lblNázev.Text, složka & "\" & lblNázev.Text, False)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select
        ' Runs after every attempt, including failed ones, so the list is rebuilt either way.
        Call Sestavení()
       
        ' Setting the text raises TextChanged, which refreshes the image and the buttons. It does
        ' not fire if the text already reads "Allowed". A move that failed leaves the entry blocked.
        If mv Then lblZdrojPoložky.Text = "Allowed"

        ' Called directly with Nothing for both arguments, after the state label has been settled.
        Call lblNázevPoložky_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Rebuilds via Sestavení alone, without moving anything.
    ''' </summary>
    Private Sub ButtonSpecHeaderGroup4_Click(sender As Object, e As EventArgs) Handles ButtonSpecHeaderGroup4.Click
        Call Sestavení()
    End Sub

    ''' <summary>
    ''' Blocks an allowed entry, reading its "from" code from iniItems. For the starter entry it
    ''' shows a warning and then goes on blocking; it does not stop.
    ''' </summary>
    Private Sub btnBlokovat_Click(sender As Object, e As EventArgs) Handles btnBlokovat.Click
        If lblNázev.Text = "Gold! StartupControl Starter" Then
            KryptonMessageBox.Show("Zakázáním této položky nebudou při startu počítače spouštěny odložené položky", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
        Dim mv As Boolean = True
        Select Case iniItems.ReadString(lblNázev.Text, "from", Nothing)
            Case "RA"
                Try
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).SetValue(lblNázev.Text, lblFullpath.Text)
                    My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(lblNázev.Text)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "RC"
                Try
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).SetValue(lblNázev.Text, lblFullpath.Text)
                    My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(lblNázev.Text)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "FA"
                Dim složka As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
                Try
                    My.Computer.FileSystem.GetFiles(složka)
                Catch ex As Exception
                    mv = False
                End Try
                Try
                    ' Makes sure the "-" folder exists before the move; if the folder already
                    ' exists this does nothing.
                    My.Computer.FileSystem.CreateDirectory(složka & "-\")
                    My.Computer.FileSystem.MoveFile(složka & "\" & lblNázev.Text, složka & "-\" & lblNázev.Text, False)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Case "FC"
                Dim složka As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                Try
                    My.Computer.FileSystem.GetFiles(složka)
                Catch ex As Exception
                    mv = False
                End Try
                Try
                    My.Computer.FileSystem.CreateDirectory(složka & "-\")
                    My.Computer.FileSystem.MoveFile(složka & "\" & lblNázev.Text, složka & "-\" & lblNázev.Text, False)
                Catch ex As Exception
                    mv = False
                    KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
        End Select
        Call Sestavení()
        If mv Then lblZdrojPoložky.Text = "Blocked"
        Call lblNázevPoložky_TextChanged(Nothing, Nothing)
      
    End Sub

    ''' <summary>
    ''' Applies the delay from tbOpoždění in one of four ways. A delay of 0 on a Delayed entry moves
    ''' it back to Run after a Yes answer. A delay of 0 on an Allowed entry is refused. A nonzero
    ''' delay on a Delayed entry only rewrites its saved values. Any other case moves the entry into
    ''' RunD or the "D" folder. The starter entry is refused before any of this.
    ''' </summary>
    Private Sub KryptonButton3_Click_1(sender As Object, e As EventArgs) Handles KryptonButton3.Click

        If lblNázev.Text = "Gold! StartupControl Starter" Then
            KryptonMessageBox.Show("Tuto položku není možné opozdit", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        Dim mv As Boolean = True

        ' And evaluates both operands; that is harmless here because both are plain property
        ' reads.
        If tbOpoždění.Value = 0 And lblZdrojPoložky.Text = "Delayed" Then


            If KryptonMessageBox.Show("Zadali jste opoždění 0 sekund. Přesunout položku do ""Povolených položek""?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub

            ' The entry is already delayed, so its "from" code comes from iniDelayed.
            Select Case iniDelayed.ReadString(lblNázev.Text, "from", Nothing)
                Case "RA"
                    Try
                        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue(lblNázev.Text, lblFullpath.Text)
                        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True).DeleteValue(lblNázev.Text)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "RC"
                    Try
                        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue(lblNázev.Text, lblFullpath.Text)
                        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True).DeleteValue(lblNázev.Text)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "FA"
                    Dim složka As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
                    Try
                        My.Computer.FileSystem.GetFiles(složka)
                    Catch ex As Exception
                        mv = False
                    End Try
                    Try
                        ' Delayed files sit in the folder with a "D" suffix and go back into the
                        ' plain startup folder.
                        My.Computer.FileSystem.MoveFile(složka & "D\" & lblNázev.Text, složka & "\" & lblNázev.Text, False)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "FC"
                    Dim složka As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                    Try
                        My.Computer.FileSystem.GetFiles(složka)
                    Catch ex As Exception

                    End Try
                    Try
                        My.Computer.FileSystem.MoveFile(složka & "D\" & lblNázev.Text, složka & "\" & lblNázev.Text, False)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
            End Select
            ' The saved delay section is dropped even when the move above failed.
            iniSaveD.DeleteSection(lblNázev.Text)
        ElseIf tbOpoždění.Value = 0 And lblZdrojPoložky.Text = "Allowed" Then
            KryptonMessageBox.Show("Nelze opozdit start o 0 sekund", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        ElseIf lblZdrojPoložky.Text = "Delayed" Then
            ' No move happens here; the entry stays in RunD or the "D" folder and only its stored
            ' values change. For example, a value of 30 and the path C:\a\b.exe store Del=30 and
            ' FP="C:\a\b.exe" with the quotes included.
            iniSaveD.Write(lblNázev.Text, "Del", tbOpoždění.Value)
            iniSaveD.Write(lblNázev.Text, "FP", """" & lblFullpath.Text & """")
            iniSaveD.Write(lblNázev.Text, "CP", lblClearPath.Text)

        Else
            Try
                ' Registers the starter in the machine Run key, pointing at its exe in the
                ' application directory. A failure here is only reported and does not clear mv, so
                ' the entry below is still moved.
                My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).SetValue("Gold! StartupControl Starter", My.Application.Info.DirectoryPath & "\" & "Gold! SC_Starter.exe")
            Catch ex As Exception
                KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
            Select Case iniItems.ReadString(lblNázev.Text, "from", Nothing)
                Case "RA"
                    Try
                        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True).SetValue(lblNázev.Text, lblFullpath.Text)
                        My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(lblNázev.Text)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "RC"
                    Try
                        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True).SetValue(lblNázev.Text, lblFullpath.Text)
                        My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True).DeleteValue(lblNázev.Text)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "FA"
                    Dim složka As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
                    Try
                        My.Computer.FileSystem.GetFiles(složka)
                    Catch ex As Exception
                        mv = False
                    End Try
                    Try
                        My.Computer.FileSystem.CreateDirectory(složka & "D\")
                        My.Computer.FileSystem.MoveFile(složka & "\" & lblNázev.Text, složka & "D\" & lblNázev.Text, False)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
                Case "FC"
                    Dim složka As String = System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
                    Try
                        My.Computer.FileSystem.GetFiles(složka)
                    Catch ex As Exception
                        mv = False
                    End Try
                    Try
                        My.Computer.FileSystem.CreateDirectory(složka & "D\")
                        My.Computer.FileSystem.MoveFile(složka & "\" & lblNázev.Text, složka & "D\" & lblNázev.Text, False)
                    Catch ex As Exception
                        mv = False
                        KryptonMessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try
            End Select
            ' Writes the same three keys as the delay-change branch, so a newly delayed entry has
            ' a delay, a quoted command line and a program path.
            iniSaveD.Write(lblNázev.Text, "Del", tbOpoždění.Value)
            iniSaveD.Write(lblNázev.Text, "FP", """" & lblFullpath.Text & """")
            iniSaveD.Write(lblNázev.Text, "CP", lblClearPath.Text)

        End If
        Call Sestavení()
        ' With a delay of 0 the entry has gone back to the allowed ones. A move that failed leaves
        ' the entry where it was.
        If mv Then lblZdrojPoložky.Text = If(tbOpoždění.Value = 0, "Allowed", "Delayed")
        ' Runs even when the handler skipped the state change because a move failed.
        Call lblNázevPoložky_TextChanged(Nothing, Nothing)
    End Sub

    Private Sub tbOpoždění_ValueChanged(sender As Object, e As EventArgs) Handles tbOpoždění.ValueChanged
        ' Shows the slider value in seconds, so 45 reads "45 sec".
        lblOpoždění.Text = tbOpoždění.Value & " sec"
    End Sub

    ''' <summary>The Run key's hive for a "from" code: RA is the machine's, RC the user's.</summary>
    Private Function RunHive(from As String) As Microsoft.Win32.RegistryKey
        ' Any code other than RA yields the user hive, so callers pass only RA or RC.
        Return If(from = "RA", My.Computer.Registry.LocalMachine, My.Computer.Registry.CurrentUser)
    End Function

    ''' <summary>The startup folder for a "from" code: FA is the common one, FC the user's.</summary>
    Private Function StartupFolder(from As String) As String
        ' Any code other than FC yields the common startup folder, so callers pass only FA or FC.
        If from = "FC" Then Return System.Environment.GetFolderPath(Environment.SpecialFolder.Startup)
        Return My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
    End Function

    ''' <summary>
    ''' Blocks a delayed entry: its value moves from RunD to Run-, or its shortcut from the "D" folder
    ''' to the "-" folder, and its saved delay is dropped.
    ''' </summary>
    Private Sub btnOpožděníZablokovat_Click(sender As Object, e As EventArgs) Handles btnOpožděníZablokovat.Click
        ' Moves a delayed entry straight to blocked. A single Try covers the whole move and the
        ' INI cleanup.
        Dim from As String = iniDelayed.ReadString(lblNázev.Text, "from", Nothing)
        Dim mv As Boolean = True
        ' If any step throws, the steps after it are skipped, including DeleteSection, so a failed
        ' move keeps the saved delay.
        Try
            Select Case from
                Case "RA", "RC"
                    RunHive(from).OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).SetValue(lblNázev.Text, lblFullpath.Text)
                    RunHive(from).OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD", True).DeleteValue(lblNázev.Text)
                Case "FA", "FC"
                    ' StartupFolder is evaluated again for each path, and each call reads the
                    ' registry or the environment anew.
                    My.Computer.FileSystem.CreateDirectory(StartupFolder(from) & "-\")
                    My.Computer.FileSystem.MoveFile(StartupFolder(from) & "D\" & lblNázev.Text, StartupFolder(from) & "-\" & lblNázev.Text, False)
            End Select
            ' The delay settings go only once the move has succeeded.
            iniSaveD.DeleteSection(lblNázev.Text)
        Catch ex As Exception
            mv = False
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Call Sestavení()
        ' The label text is set to "Blocked" only when every step of the move succeeded.
        If mv Then lblZdrojPoložky.Text = "Blocked"
        Call lblNázevPoložky_TextChanged(Nothing, Nothing)
    End Sub

    ''' <summary>Deletes a blocked entry for good: its value from Run-, or its shortcut from the "-" folder.</summary>
    Private Sub KryptonContextMenuItem2_Click(sender As Object, e As EventArgs) Handles KryptonContextMenuItem2.Click
        ' Asks for confirmation first; answering No leaves everything untouched.
        If KryptonMessageBox.Show("Opravdu chcete položku """ & lblNázev.Text & """ úplně smazat?", Me.Text, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Exit Sub
        ' Only blocked entries are deleted, so the "from" code comes from iniBlocked.
        Dim from As String = iniBlocked.ReadString(lblNázev.Text, "from", Nothing)
        Try
            Select Case from
                Case "RA", "RC"
                    RunHive(from).OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-", True).DeleteValue(lblNázev.Text)
                Case "FA", "FC"
                    ' The blocked shortcut is deleted from the "-" folder; the live startup folder
                    ' is not touched.
                    My.Computer.FileSystem.DeleteFile(StartupFolder(from) & "-\" & lblNázev.Text)
            End Select
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' The list is rebuilt after a failure too. The state label is not changed, so the panel
        ' still shows the deleted entry until Sestavení reselects something.
        Call Sestavení()
    End Sub

    Private Sub cmiSpustitBP_Click(sender As Object, e As EventArgs) Handles cmiSpustitBP.Click
        Try
            ' Starts the bare program path without the arguments kept in the full path.
            Process.Start(lblClearPath.Text)
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>The parameter is what is left of the full path once the program's path is cut out, as the starter computes it.</summary>
    Private Sub cmiSpustitSP_Click(sender As Object, e As EventArgs) Handles cmiSpustitSP.Click
        Try
            ' Cuts the program path out of the command line and keeps the remainder as arguments.
            ' For example, "C:\a\b.exe" -min with the path C:\a\b.exe becomes """ -min, then
            ' TrimStart gives " -min" and Trim gives -min. An unquoted command line C:\a\b.exe
            ' -min also ends as -min. An empty program path makes Replace throw, and the message
            ' box below reports it.
            Dim parametr As String = lblFullpath.Text.Replace(lblClearPath.Text, """").TrimStart(""""c).Trim()
            Process.Start(lblClearPath.Text, parametr)
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmiAktualizace_Click(sender As Object, e As EventArgs) Handles cmiAktualizace.Click
        ' Uses netverze and pcverze, which are loaded elsewhere. A newer online value goes to the
        ' update handler, a value equal to "0.01" goes to HbtnAktualNelze_Click, and anything else
        ' reports that the version is current.
        If netverze > pcverze Then
            HbtnAktualizace_Click(sender, e)
        ElseIf netverze = "0.01" Then
            HbtnAktualNelze_Click(sender, e)
        Else
            KryptonMessageBox.Show("Používáte nejnovější verzi programu", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub hbtnHelp_Click(sender As Object, e As EventArgs) Handles hbtnHelp.Click
        Try
            ' Hands the address to the shell to open; any failure is swallowed with no message.
            System.Diagnostics.Process.Start("http:\\appsite.example")
        Catch ex As Exception
        End Try
    End Sub
End Class
