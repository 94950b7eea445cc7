Imports System.IO
Imports System.Net.Mail

''' <summary>
''' Sends a message from the user to the program's address (My.Settings.PocztaAdresat) with
''' System.Net.Mail. The message is dropped as an .eml file into the folder
''' My.Settings.PocztaKatalog (relative paths are taken from the program's folder), from which the
''' machine's mail service delivers it.
''' </summary>
Public Class Poczt_wyslijmaila

    Public Shared Function KatalogPoczty() As String
        Dim katalog As String = My.Settings.PocztaKatalog
        If Not Path.IsPathRooted(katalog) Then
            katalog = Path.Combine(My.Application.Info.DirectoryPath, katalog)
        End If
        Return katalog
    End Function

    ''' <summary>
    ''' Builds and sends the message; throws FormatException for a wrong sender address.
    ''' </summary>
    Public Shared Sub Wyslij(ByVal nadawca As String, ByVal temat As String, ByVal tresc As String)
        Using wiadomosc As New MailMessage(New MailAddress(nadawca), New MailAddress(My.Settings.PocztaAdresat))
            wiadomosc.Subject = temat
            wiadomosc.Body = tresc
            wiadomosc.SubjectEncoding = System.Text.Encoding.UTF8
            wiadomosc.BodyEncoding = System.Text.Encoding.UTF8
            Directory.CreateDirectory(KatalogPoczty())
            Using klient As New SmtpClient()
                klient.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                klient.PickupDirectoryLocation = KatalogPoczty()
                klient.Send(wiadomosc)
            End Using
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If RichTextBox1.Text.Trim.Length = 0 Then
            MsgBox("Wpisz treść wiadomości.")
            Exit Sub
        End If
        Try
            Wyslij(TextBox1.Text.Trim, TextBox2.Text, RichTextBox1.Text)
        Catch ex As FormatException
            MsgBox("Wpisz poprawny adres e-mail.")
            Exit Sub
        Catch ex As SmtpException
            MsgBox("Nie udało się wysłać wiadomości." & vbCrLf & ex.Message)
            Exit Sub
        End Try
        MsgBox("Wiadomość została wysłana.")
        RichTextBox1.Text = ""
        TextBox2.Text = ""
        Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
