Imports ComponentFactory.Krypton.Toolkit

''' <summary>
''' The program's dialog: window options, activation and about. Form1 sets InternCommand to the
''' page's name before each ShowDialog, and the dialog opens on that page.
''' </summary>
Public Class ProgramForm

    Private Sub ProgramForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Select Case Form1.InternCommand
            Case "Aktivace" : tcStránky.SelectedTab = tpAktivace
            Case "O programu" : tcStránky.SelectedTab = tpOProgramu
            Case Else : tcStránky.SelectedTab = tpMožnostiOkna
        End Select
        ' The options open with what set.ini holds, read with the defaults Form1_Load uses.
        nudOpac.Value = Math.Max(nudOpac.Minimum, Math.Min(nudOpac.Maximum, Form1.ini.ReadInteger("General", "Opac", 100)))
        cbGrStyle.SelectedItem = Form1.ini.ReadString("General", "GrStyle", "2010 Blue")
        chkOnTop.Checked = Form1.ini.ReadBoolean("General", "OnTop", False)
        chkOnTask.Checked = Form1.ini.ReadBoolean("General", "OnTask", True)
        chkHideToSysTray.Checked = Form1.ini.ReadBoolean("General", "HideToSysTray", False)
        chkGrEff.Checked = Form1.ini.ReadBoolean("General", "GrEff", False)
        chkSend.Checked = Form1.ini.ReadBoolean("General", "Send", True)
        lblNázevProgramu.Text = Form1.Text
        lblVerze.Text = "Verze: " & Form1.pcverze
    End Sub

    ''' <summary>Opacity, on top and taskbar apply at once; the style and the rest at the next start.</summary>
    Private Sub btnUložit_Click(sender As Object, e As EventArgs) Handles btnUložit.Click
        Form1.ini.Write("General", "Opac", CInt(nudOpac.Value))
        If cbGrStyle.SelectedItem IsNot Nothing Then Form1.ini.Write("General", "GrStyle", cbGrStyle.SelectedItem)
        Form1.ini.Write("General", "OnTop", chkOnTop.Checked)
        Form1.ini.Write("General", "OnTask", chkOnTask.Checked)
        Form1.ini.Write("General", "HideToSysTray", chkHideToSysTray.Checked)
        Form1.ini.Write("General", "GrEff", chkGrEff.Checked)
        Form1.ini.Write("General", "Send", chkSend.Checked)
        Form1.Opacity = nudOpac.Value / 100
        Form1.TopMost = chkOnTop.Checked
        Form1.ShowInTaskbar = chkOnTask.Checked
        KryptonMessageBox.Show("Nastavení bylo uloženo", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub btnAktivaceOnline_Click(sender As Object, e As EventArgs) Handles btnAktivaceOnline.Click, HbtnAktivaceOnline.Click
        Try
            Process.Start(Form1.actPointPage)
        Catch ex As Exception
            KryptonMessageBox.Show("Chyba: " & ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Saves the key to set.ini and runs Form1's own check on it. Only when that check passes is
    ''' Form1 set as activated, the way its worker's completed handler sets it.
    ''' </summary>
    Private Sub btnAktivovat_Click(sender As Object, e As EventArgs) Handles btnAktivovat.Click
        Form1.ini.Write("Activate", "Key", tbKlíč.Text.Trim())
        Form1.KontrolaAktivace()
        If Form1.aktivováno Then
            Form1.timNeaktivováno.Enabled = False
            Form1.HbtnNeaktivováno.Visible = False
            Form1.KryptonGroup2.Visible = False
            Form1.HbtnAktivace.Visible = False
            HbtnAktivaceOnline.Visible = False
            gbOnlineAktivace.Enabled = False
            gbOfflineAktivace.Enabled = False
            lblAktivováno.Visible = True
            KryptonMessageBox.Show("Program byl aktivován", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            KryptonMessageBox.Show("Zadaný klíč není platný, program zůstává neaktivován", Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

End Class
