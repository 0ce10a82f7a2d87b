''' <summary>
''' One entry's panel in a column of Form1. It takes the entry that Form1 points at when it is made:
''' the list that Zdroj names, at the index that ItemAllowed, ItemDelayed or ItemBlocked holds.
''' Clicking it selects the entry in Form1.
''' </summary>
Public Class PanReminder
    Inherits UserControl

    Private ReadOnly Zdroj As String = Form1.Zdroj
    Private ReadOnly Název As String
    Private ReadOnly pbIkona As New PictureBox With {.Location = New Point(4, 4), .Size = New Size(24, 24), .SizeMode = PictureBoxSizeMode.Zoom}
    Private ReadOnly lblNázev As New Label With {.Location = New Point(32, 0), .Size = New Size(239, 32), .TextAlign = ContentAlignment.MiddleLeft}

    Public Sub New()
        Dim seznam As String = ""
        Select Case Zdroj
            Case "Allowed"
                Název = Form1.lbSeznam.Items(Form1.ItemAllowed)
                seznam = "tempItems.ini"
            Case "Delayed"
                Název = Form1.lbDelayed.Items(Form1.ItemDelayed)
                seznam = "tempDelayed.ini"
            Case "Blocked"
                Název = Form1.lbBlocked.Items(Form1.ItemBlocked)
                seznam = "tempBlocked.ini"
        End Select
        Size = New Size(271, 32)
        lblNázev.Text = Název
        Try
            Dim cesta As String = New workIni.IniReader(My.Application.Info.DirectoryPath & "\" & seznam).ReadString(Název, "path")
            pbIkona.Image = Icon.ExtractAssociatedIcon(cesta).ToBitmap()
        Catch ex As Exception
        End Try
        Controls.AddRange(New Control() {pbIkona, lblNázev})
        AddHandler pbIkona.Click, AddressOf PanReminder_Click
        AddHandler lblNázev.Click, AddressOf PanReminder_Click
    End Sub

    ''' <summary>
    ''' The list goes first, so the name's handler in Form1 reads the entry from that list. The name is
    ''' cleared first, so that the handler runs even when Form1 already shows this name.
    ''' </summary>
    Private Sub PanReminder_Click(sender As Object, e As EventArgs) Handles Me.Click
        Form1.lblZdrojPoložky.Text = Zdroj
        Form1.lblNázev.Text = ""
        Form1.lblNázev.Text = Název
    End Sub

End Class
