Imports System.Text

''' <summary>
''' Reads the descriptive EXIF fields of a picture (the Windows XP title, author, keywords, comment
''' and subject tags, and the copyright) into an ImageMetadata. A picture without them, or one
''' that cannot be read, gives empty fields.
''' </summary>
Public Class clsReadMetaData

    Public Function ReadEXIFMetadata(ByVal sciezka As String) As ImageMetadata
        Dim dane As New ImageMetadata
        Try
            Using obraz As Image = Image.FromFile(sciezka)
                For Each wlasnosc As Imaging.PropertyItem In obraz.PropertyItems
                    Select Case wlasnosc.Id
                        Case &H9C9B : dane.Title = TekstXP(wlasnosc.Value)
                        Case &H9C9D : dane.Author = TekstXP(wlasnosc.Value)
                        Case &H9C9E : dane.Keywords = TekstXP(wlasnosc.Value)
                        Case &H9C9C : dane.Comments = TekstXP(wlasnosc.Value)
                        Case &H9C9F : dane.Subject = TekstXP(wlasnosc.Value)
                        Case &H8298 : dane.copyright = Encoding.ASCII.GetString(wlasnosc.Value).TrimEnd(ChrW(0))
                    End Select
                Next
            End Using
        Catch ex As Exception
        End Try
        Return dane
    End Function

    ''' <summary>
    ''' The Windows XP tags hold UTF-16 little-endian text ending in a zero character.
    ''' </summary>
    Private Shared Function TekstXP(ByVal bajty() As Byte) As String
        Return Encoding.Unicode.GetString(bajty).TrimEnd(ChrW(0))
    End Function
End Class
