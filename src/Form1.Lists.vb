' Rebuilds the form's three startup lists from the registry and the startup folders. Sestavení
' reads the machine and current-user Run keys and the all-users and per-user startup folders. It
' then reads the same sources with a "-" suffix for blocked entries and a "D" suffix for delayed
' ones, writing each entry as a section of iniItems, iniBlocked or iniDelayed. Each section holds
' a "from" code for its source and a "path" to the program, and registry sections also hold the
' raw command as "FullPath". Once every source is read, the section names fill lbSeznam, lbBlocked
' and lbDelayed, and the Show methods redraw the three panels.
Imports System.IO
Imports System.Security.AccessControl
Imports System.Security.Principal
Imports System.Net.Mail
Partial Public Class Form1
    Inherits ComponentFactory.Krypton.Toolkit.KryptonForm

    ''' <summary>
    ''' Most sources sit in their own Try, so a missing folder or key only leaves that source's
    ''' entries out of the lists while the rest are still read.
    ''' </summary>
    Sub Sestavení()

        ' Each delete has its own Try, so a file that is absent or locked doesn't stop the other
        ' two from being removed.
        ' The one-argument DeleteFile deletes for good without a dialog; Mono's Visual Basic runtime
        ' runs its overload with UIOption and RecycleOption as DeleteDirectory, which fails on a file.
        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\tempBlocked.ini")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\tempItems.ini")
        Catch ex As Exception

        End Try
        Try
            My.Computer.FileSystem.DeleteFile(My.Application.Info.DirectoryPath + "\tempDelayed.ini")
        Catch ex As Exception

        End Try

        ' The list boxes are emptied before the section names are added back below, so a repeated
        ' call does not list each name twice.
        lbSeznam.Items.Clear()
        lbBlocked.Items.Clear()
        lbDelayed.Items.Clear()


        ' hodnota is reused as the folder path for every startup-folder source in turn.
        Dim hodnota As String

        Try
            ' Common Startup under Shell Folders is the all-users startup folder, and entries from
            ' it are tagged FA. If the value is absent, the default "nothing" is taken as the
            ' folder. Whenever GetFiles throws, the Catch skips this whole source.
            hodnota = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")

            ' Each file name becomes a section name. GetFiles is called again inside the loop and
            ' indexed with a - 1, so the first file is at index 0 while a runs from 1 to the
            ' count.
            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                iniItems.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FA")
                Dim path As String = ""
                Try
                    ' When getShortcutPath throws, path stays empty and the entry is still written
                    ' with an empty path key.
                    path = getShortcutPath(hodnota + "\" + nazev)
                Catch ex As Exception

                End Try
                ' A name found in two sources lands in one section. For example, App.lnk in both
                ' startup folders leaves a single section whose from key says FC, because the
                ' per-user folder is read later and overwrites it.
                iniItems.Write(nazev, "path", path)
                iniItems.Write(nazev, "from", "FA")
            Next
        Catch ex As Exception

        End Try

        Try
            ' Environment.SpecialFolder.Startup is the current user's startup folder, and its
            ' entries are tagged FC.
            hodnota = Environment.GetFolderPath(Environment.SpecialFolder.Startup)

            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                iniItems.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FC")
                Dim path As String = ""
                Try
                    path = getShortcutPath(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "\" + nazev)
                Catch ex As Exception

                End Try
                iniItems.Write(nazev, "path", path)
                iniItems.Write(nazev, "from", "FC")
            Next
        Catch ex As Exception

        End Try

        ' názvyHodnot only holds the value names while they are read; it is never placed on the form.
        Dim názvyHodnot As New ListBox
        ' Value names of the machine Run key become section names tagged RA.
        názvyHodnot.Items.AddRange((My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run")).GetValueNames())

        For a As Integer = 0 To názvyHodnot.Items.Count - 1
            iniItems.Write(názvyHodnot.Items(a), "from", "RA")
            ' If a value vanished after GetValueNames, GetValue returns Nothing, and the
            ' first-character check below then throws into its Catch.
            Dim cesta As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run", názvyHodnot.Items(a), Nothing)
            Dim plnáCesta As String = cesta
            Try
                ' Only one leading quote is removed here; the matching closing quote is dropped by
                ' the cut below.
                If cesta(0) = ControlChars.Quote Then
                    cesta = cesta.Remove(0, 1)
                End If
            Catch ex As Exception

            End Try
            Dim zaTečkou As Boolean
            zaTečkou = False
            ' Cuts the command at the first quote, space or hyphen found after a dot in the last
            ' part of the path, scanning from index 1. For example, "C:\Program Files\App\app.exe"
            ' /min becomes C:\Program Files\App\app.exe. The space in "Program Files" comes before
            ' any dot, so it is kept, and the quote after ".exe" ends the path. A folder separator
            ' after a dot, as in "C:\App.v2\My App\app.exe", disarms the cut again.
            Try
                ' The loop never reaches its own bound. Once y passes the last character, cesta(y)
                ' throws IndexOutOfRangeException and the empty Catch ends it. For example,
                ' C:\A\b.exe" /s (leading quote already removed) has its dot at index 6, which
                ' arms the cut, and its quote at index 10. The string is cut to length 10, so
                ' index 11 throws. Index 0 is never tested.
                For y As Integer = 1 To Integer.MaxValue
                    If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                    If cesta(y) = "." Then
                        zaTečkou = True
                    End If
                    If (zaTečkou = True) Then
                        ' A hyphen is a cut point too, so C:\Tools\run.exe-x becomes
                        ' C:\Tools\run.exe in the same way as a space or quote would.
                        If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                            cesta = cesta.Remove(y, cesta.Length - y)
                        End If
                    End If
                Next
            Catch

            End Try
            ' path holds the trimmed program path. Registry sections also get FullPath, while
            ' folder sections only get path and from.
            iniItems.Write(názvyHodnot.Items(a), "path", cesta)
            ' FullPath keeps the registry value unchanged, with its quotes and arguments. It is
            ' written inside quotes of its own, which reading takes away, so a value that starts
            ' and ends with a quote keeps them.
            iniItems.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")

        Next

        názvyHodnot.Items.Clear()
        názvyHodnot.Items.AddRange((My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run").GetValueNames()))

        ' The current user's Run key is handled the same way as the machine key, with entries
        ' tagged RC.
        For a As Integer = 0 To názvyHodnot.Items.Count - 1
            iniItems.Write(názvyHodnot.Items(a), "from", "RC")
            Dim cesta As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", názvyHodnot.Items(a), Nothing)
            Dim plnáCesta As String = cesta
            Try
                If (cesta(0) = ControlChars.Quote) Then
                    cesta = cesta.Remove(0, 1)
                End If
            Catch ex As Exception

            End Try
            Dim zaTečkou As Boolean
            zaTečkou = False
            Try
                ' This is the same cut as for the machine Run key, and it also ends through the
                ' exception on the first index past the end.
                For y As Integer = 1 To Integer.MaxValue
                    If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                    If cesta(y) = "." Then
                        zaTečkou = True
                    End If
                    If (zaTečkou = True) Then
                        If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                            cesta = cesta.Remove(y, cesta.Length - y)
                        End If
                    End If
                Next
            Catch

            End Try
            iniItems.Write(názvyHodnot.Items(a), "path", cesta)
            iniItems.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")
        Next

        ' Blocked registry entries sit in a sibling key named Run- and go to iniBlocked with the
        ' same from codes. If that key is missing, OpenSubKey returns Nothing, GetValueNames on it
        ' throws, and the Catch skips the source.
        Try
            názvyHodnot.Items.Clear()
            názvyHodnot.Items.AddRange((My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-").GetValueNames()))
            For a As Integer = 0 To názvyHodnot.Items.Count - 1
                iniBlocked.Write(názvyHodnot.Items(a), "from", "RA")
                Dim cesta As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\Run-", názvyHodnot.Items(a), Nothing)
                Dim plnáCesta As String = cesta
                ' An empty or Nothing value has no first character to check and is listed with an
                ' empty path, as in the Run keys.
                If (cesta <> "" AndAlso cesta(0) = ControlChars.Quote) Then
                    cesta = cesta.Remove(0, 1)
                End If
                Dim zaTečkou As Boolean
                zaTečkou = False
                Try
                    ' This is the same cut as in the Run keys, ended again by the exception on the
                    ' first index past the end.
                    For y As Integer = 1 To Integer.MaxValue
                        If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                        If cesta(y) = "." Then
                            zaTečkou = True
                        End If
                        If (zaTečkou = True) Then
                            If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                                cesta = cesta.Remove(y, cesta.Length - y)
                            End If
                        End If
                    Next
                Catch

                End Try
                iniBlocked.Write(názvyHodnot.Items(a), "path", cesta)
                iniBlocked.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")
            Next
        Catch ex As Exception

        End Try

        ' The current user's Run- key goes to iniBlocked, tagged RC.
        Try
            názvyHodnot.Items.Clear()
            názvyHodnot.Items.AddRange((My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run-").GetValueNames()))

            For a As Integer = 0 To názvyHodnot.Items.Count - 1
                iniBlocked.Write(názvyHodnot.Items(a), "from", "RC")
                Dim cesta As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run-", názvyHodnot.Items(a), Nothing)
                Dim plnáCesta As String = cesta
                If (cesta <> "" AndAlso cesta(0) = ControlChars.Quote) Then
                    cesta = cesta.Remove(0, 1)
                End If
                Dim zaTečkou As Boolean
                zaTečkou = False
                Try
                    For y As Integer = 1 To Integer.MaxValue
                        If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                        If cesta(y) = "." Then
                            zaTečkou = True
                        End If
                        If (zaTečkou = True) Then
                            If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                                cesta = cesta.Remove(y, cesta.Length - y)
                            End If
                        End If
                    Next
                Catch

                End Try
                iniBlocked.Write(názvyHodnot.Items(a), "path", cesta)
                iniBlocked.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")
            Next
        Catch ex As Exception

        End Try


        Try
            hodnota = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
            ' Blocked shortcuts live in a folder named like the all-users startup folder with "-"
            ' appended, for example ...\Startup becomes ...\Startup-. If that folder does not
            ' exist, GetFiles throws and the source is skipped.
            hodnota = hodnota & "-"
            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                iniBlocked.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FA")
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                Dim path As String = ""
                Try
                    path = getShortcutPath(hodnota + "\" + nazev)
                Catch ex As Exception

                End Try
                iniBlocked.Write(nazev, "path", path)
                iniBlocked.Write(nazev, "from", "FA")
            Next
        Catch ex As Exception

        End Try

        Try
            ' The per-user blocked folder is the Startup special folder with "-" appended, tagged
            ' FC.
            hodnota = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "-"

            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                iniBlocked.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FC")
                Dim path As String = ""
                Try
                    ' The path is rebuilt from the special folder plus "-\", which names the same
                    ' file as hodnota + "\" would.
                    path = getShortcutPath(Environment.GetFolderPath(Environment.SpecialFolder.Startup) + "-\" + nazev)
                Catch ex As Exception

                End Try
                iniBlocked.Write(nazev, "path", path)
                iniBlocked.Write(nazev, "from", "FC")
            Next
        Catch ex As Exception

        End Try
        ' Delayed entries use the same layout with a "D" suffix: the RunD keys and the startup
        ' folders with D appended, all written to iniDelayed.
        Try
            názvyHodnot.Items.Clear()
            názvyHodnot.Items.AddRange((My.Computer.Registry.LocalMachine.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD").GetValueNames()))
            For a As Integer = 0 To názvyHodnot.Items.Count - 1

                ' Entries from the machine RunD key are tagged RA, as in the Run and Run- keys, so
                ' the from code tells the source while the ini file tells the state.
                iniDelayed.Write(názvyHodnot.Items(a), "from", "RA")
                Dim cesta As String = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\Software\Microsoft\Windows\CurrentVersion\RunD", názvyHodnot.Items(a), Nothing)
                Dim plnáCesta As String = cesta
                If (cesta <> "" AndAlso cesta(0) = ControlChars.Quote) Then
                    cesta = cesta.Remove(0, 1)
                End If
                Dim zaTečkou As Boolean
                zaTečkou = False
                Try
                    For y As Integer = 1 To Integer.MaxValue
                        If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                        If cesta(y) = "." Then
                            zaTečkou = True
                        End If
                        If (zaTečkou = True) Then
                            If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                                cesta = cesta.Remove(y, cesta.Length - y)
                            End If
                        End If
                    Next
                Catch

                End Try
                iniDelayed.Write(názvyHodnot.Items(a), "path", cesta)
                iniDelayed.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")
            Next
        Catch ex As Exception

        End Try

        Try
            názvyHodnot.Items.Clear()
            ' The current user's RunD key is tagged RC, and a missing key skips this source
            ' through the Catch.
            názvyHodnot.Items.AddRange((My.Computer.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\RunD").GetValueNames()))
            For a As Integer = 0 To názvyHodnot.Items.Count - 1
                iniDelayed.Write(názvyHodnot.Items(a), "from", "RC")
                Dim cesta As String = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\RunD", názvyHodnot.Items(a), Nothing)
                Dim plnáCesta As String = cesta
                If (cesta <> "" AndAlso cesta(0) = ControlChars.Quote) Then
                    cesta = cesta.Remove(0, 1)
                End If
                Dim zaTečkou As Boolean
                zaTečkou = False
                Try
                    For y As Integer = 1 To Integer.MaxValue
                        If cesta(y) = "\" Or cesta(y) = "/" Then zaTečkou = False
                        If cesta(y) = "." Then
                            zaTečkou = True
                        End If
                        If (zaTečkou = True) Then
                            If (cesta(y) = ControlChars.Quote Or cesta(y) = " " Or cesta(y) = "-") Then
                                cesta = cesta.Remove(y, cesta.Length - y)
                            End If
                        End If
                    Next
                Catch

                End Try
                iniDelayed.Write(názvyHodnot.Items(a), "path", cesta)
                iniDelayed.Write(názvyHodnot.Items(a), "FullPath", """" & plnáCesta & """")
            Next
        Catch ex As Exception

        End Try

        Try
            hodnota = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "Common Startup", "nothing")
            ' For example, ...\Startup becomes ...\StartupD, tagged FA.
            hodnota = hodnota & "D"
            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                iniDelayed.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FA")
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                Dim path As String = ""
                Try
                    path = getShortcutPath(hodnota + "\" + nazev)
                Catch ex As Exception

                End Try
                iniDelayed.Write(nazev, "path", path)
                iniDelayed.Write(nazev, "from", "FA")
            Next
        Catch ex As Exception

        End Try

        Try
            ' The per-user delayed folder is the Startup special folder with "D" appended, tagged
            ' FC.
            hodnota = Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "D"

            For a As Integer = 1 To My.Computer.FileSystem.GetFiles(hodnota).Count
                Dim nazev As String = My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name
                iniDelayed.Write(My.Computer.FileSystem.GetFileInfo(My.Computer.FileSystem.GetFiles(hodnota)(a - 1)).Name, "from", "FC")
                Dim path As String = ""
                Try
                    ' The special folder plus "D\" names the same file as hodnota + "\".
                    path = getShortcutPath(Environment.GetFolderPath(Environment.SpecialFolder.Startup) & "D\" + nazev)
                Catch ex As Exception

                End Try
                iniDelayed.Write(nazev, "path", path)
                iniDelayed.Write(nazev, "from", "FC")

            Next
        Catch ex As Exception

        End Try


        ' Startup folders usually hold a hidden desktop.ini, which GetFiles lists like any other
        ' file. Its section is removed so it does not appear as a startup entry in any of the
        ' three lists.
        iniItems.DeleteSection("desktop.ini")
        iniBlocked.DeleteSection("desktop.ini")
        iniDelayed.DeleteSection("desktop.ini")

        ' Each list box gets exactly the section names of its ini, in the order GetSectionNames
        ' returns them. The loop bound is evaluated once, and GetSectionNames is called again for
        ' each item.
        For a As Integer = 0 To iniItems.GetSectionNames().Count - 1
            lbSeznam.Items.Add(iniItems.GetSectionNames()(a))
        Next
        For a As Integer = 0 To iniBlocked.GetSectionNames().Count - 1
            lbBlocked.Items.Add(iniBlocked.GetSectionNames()(a))
        Next
        For a As Integer = 0 To iniDelayed.GetSectionNames().Count - 1
            lbDelayed.Items.Add(iniDelayed.GetSectionNames()(a))
        Next

        ' The panels are cleared and the form repainted before the three Show calls. Zdroj is set
        ' just before each call and is left as "Blocked" when the method returns.
        ClearPanels()
        Refresh()
        Zdroj = "Allowed"
        ShowAllowed()
        Zdroj = "Delayed"
        ShowDelayed()
        Zdroj = "Blocked"
        ShowBlocked()
        ' More than 24 entries makes the label visible: 25 items in lbSeznam shows lblVarAll, 24
        ' does not. This method only ever sets these labels visible.
        If (lbSeznam.Items.Count > 24) Then
            lblVarAll.Visible = True
        End If
        If (lbDelayed.Items.Count > 24) Then
            lblVarDel.Visible = True
        End If
        If (lbBlocked.Items.Count > 24) Then
            lblVarBlo.Visible = True
        End If

    End Sub

End Class
