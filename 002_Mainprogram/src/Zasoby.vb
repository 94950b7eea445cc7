' Loads the program's pictures and word lists from folders under the application directory into
' public lists that other code reads by index. Each loader appends to its lists rather than
' replacing them, except generujListeStrzalek, which clears its four lists first, so calling any
' other loader twice duplicates its entries. Several loaders keep lists in step, adding one entry
' to a bitmap list and one to a flag, name or value list for each accepted file, so the same index
' means the same file in both. Card images come from data\bitmap\karty, with each missing file
' replaced by an embedded resource, and word lists come from the text files in data\pliki
' txt\slowa. textJustify is a separate helper that spreads a Label's text to fill its width.
Imports System.IO

Public Class Zasoby
    ''' <summary>
    ''' Filled by GenerujListeObrazkow, one entry per accepted file, in step with
    ''' ilosci_obrazkiD0Liczenia_w_pamieci below, where each picture's count starts at 0.
    ''' </summary>
    Public obrazkiD0Liczenia_w_pamieci As New List(Of Bitmap)
    Public ilosci_obrazkiD0Liczenia_w_pamieci As New List(Of Integer)
    '**************************************************************************
    Public listaA As New List(Of String)
    ''' <summary>
    ''' With listaA above, these letter lists run A to P and then R, with no Q list; each is filled
    ''' by its Generuj_liste method with the words from every length file that start with that
    ''' letter.
    ''' </summary>
    Public listaB As New List(Of String)
    Public listaC As New List(Of String)
    Public listaD As New List(Of String)
    Public listaE As New List(Of String)
    Public listaF As New List(Of String)
    Public listaG As New List(Of String)
    Public listaH As New List(Of String)
    Public listaI As New List(Of String)
    Public listaJ As New List(Of String)
    Public listaK As New List(Of String)
    Public listaL As New List(Of String)
    Public listaM As New List(Of String)
    Public listaN As New List(Of String)
    Public listaO As New List(Of String)
    Public listaP As New List(Of String)
    Public listaR As New List(Of String)
    ' ###############################################################
    Public listaObrazkowDoZapamietania As New List(Of Bitmap)
    ''' <summary>
    ''' Filled from the same znaczki_male folder as listaObrazkowDoZapamietania, but by a separate
    ''' load, so it holds its own Bitmap objects and has no flag or name lists beside it.
    ''' </summary>
    Public listaObrazkowDoZapamietania_nowyWKolekcji As New List(Of Bitmap)
    ''' <summary>
    ''' Each dice image sits at the same index as its number in listaWartosciKosci.
    ''' </summary>
    Public listakostek As New List(Of Bitmap)
    ''' <summary>
    ''' Each suit list gets exactly thirteen cards from Generujkarty, in the order ace, 2 to 10, J,
    ''' Q, K, so index 0 is the ace and index 12 is the K card.
    ''' </summary>
    Public listaKart_serca As New List(Of Bitmap)
    Public listaKart_wino As New List(Of Bitmap)
    Public listaKart_dzwonki As New List(Of Bitmap)
    Public listaKart_zyro As New List(Of Bitmap)
    ''' <summary>
    ''' Index 0 holds rewers and index 1 holds rewers_m.
    ''' </summary>
    Public listaKart_rewers As New List(Of Bitmap)
    ''' <summary>
    ''' The four arrow lists are sorted by a word in each file name; see generujListeStrzalek.
    ''' </summary>
    Public listastrzalek_lewe As New List(Of Bitmap)
    Public listastrzalek_prawe As New List(Of Bitmap)
    Public listastrzalek_gora As New List(Of Bitmap)
    Public listastrzalek_dol As New List(Of Bitmap)
    ''' <summary>
    ''' Parallel to listaObrazkowDoZapamietania and to the name list below; each entry starts as
    ''' True when its picture is loaded.
    ''' </summary>
    Public listaObrazkowDoZapamietania_trueFalse As New List(Of Boolean)
    ''' <summary>
    ''' File names without their extension, so "kot.jpg" is stored as "kot".
    ''' </summary>
    Public listaObrazkowDoZapamietania_nazwyObrazkow As New List(Of String)
    '###########################################################################lista 3 literowa
    Public lista_3literowa As New List(Of String)
    ''' <summary>
    ''' Each length list is filled from its own file, for example lista_7literowa from
    ''' 7literowe.txt; the loader does not check that a word really has that many letters.
    ''' </summary>
    Public lista_4literowa As New List(Of String)
    Public lista_5literowa As New List(Of String)
    Public lista_6literowa As New List(Of String)
    Public lista_7literowa As New List(Of String)
    Public lista_8literowa As New List(Of String)
    Public lista_9literowa As New List(Of String)
    Public lista_10literowa As New List(Of String)
    Public lista_11literowa As New List(Of String)
    Public lista_12literowa As New List(Of String)
    Public lista_13literowa As New List(Of String)
    Public lista_14literowa As New List(Of String)
    Public lista_15literowa As New List(Of String)
    Public lista_16literowa As New List(Of String)
    Public lista_17literowa As New List(Of String)
    Public lista_18literowa As New List(Of String)
    Public lista_19literowa As New List(Of String)
    Public lista_20literowa As New List(Of String)
    '-------------------------------------------------
    Public listaZnaczkow As New List(Of Bitmap)
    ''' <summary>
    ''' Parallel to listaZnaczkow, with every entry starting as False; both stamp loaders append to
    ''' this same pair.
    ''' </summary>
    Public listaznaczkowTrueFalse As New List(Of Boolean)


    ''' <summary>
    ''' The number parsed from each dice file name, stored at the same index as its image in
    ''' listakostek.
    ''' </summary>
    Public listaWartosciKosci As New List(Of Integer)


    ''' <summary>
    ''' The values start at 1, so a default of 0 matches no member. The Latin letters are not in
    ''' strict alphabetical order (W = 20 comes before U = 21, and Q = 25 comes after Z), and the
    ''' Polish letters take 26 to 33.
    ''' </summary>
    Public Enum LetterType
        A = 1
        B = 2
        C = 3
        D = 4
        E = 5
        F = 6
        G = 7
        H = 8
        I = 9
        J = 10
        K = 11
        L = 12
        M = 13
        N = 14
        O = 15
        P = 16
        R = 17
        S = 18
        T = 19
        W = 20
        U = 21
        X = 22
        Y = 23
        Z = 24
        Q = 25
        Ą = 26
        Ż = 27
        Ó = 28
        Ć = 29
        Ś = 30
        Ę = 31
        Ł = 32
        Ń = 33
    End Enum
    '---------------------------------------------
    Public Sub textJustify(ByRef label_withText As Label)
        ' Rebuilds the label text line by line. Words are packed greedily into the space inside
        ' the padding. Each full line is then widened with extra spaces, and the last line is left
        ' as it is.
        Dim theText As String
        theText = label_withText.Text
        label_withText.Text = ""
        ' An empty separator array makes Split break on whitespace, so two spaces in a row give an
        ' empty word, which is later added as an extra space.
        Dim words() As String = theText.Split(New [Char]() {})
        Dim temp As String = ""
        For i As Integer = 0 To words.Length - 1
            ' If the word still fits within the width of the label 
            ' then add it to the current line. 
            If TextRenderer.MeasureText(temp & words(i), label_withText.Font).Width <= _
            label_withText.Width - label_withText.Padding.Left - label_withText.Padding.Right Then
                ' The trailing space is part of temp when the next word is measured, and it is
                ' trimmed off before a line is widened.
                temp += words(i).ToString() & " "
            Else
                ' Make sure that the words are evenly spaced out. 
                Dim space As Integer = 0
                ' The trailing space is removed so that the loop below counts only the width still
                ' free after the last word.
                temp = RTrim(temp)
                ' Counts how many space widths still fit in the free width. That count is what
                ' gets shared between the gaps below.
                ' Measured against a closing "x", since a trailing space alone may measure as nothing.
                Do While TextRenderer.MeasureText(temp + " x", label_withText.Font).Width - TextRenderer.MeasureText("x", label_withText.Font).Width < label_withText.Width - label_withText.Padding.Left - label_withText.Padding.Right
                    temp += " "
                    space += 1
                Loop
                ' The padding spaces are removed again; only their count in space is kept, to be
                ' shared out between the gaps.
                temp = RTrim(temp)
                ' A line that already fills the width gets no extra spaces and is emitted as it
                ' stands.
                If space <> 0 Then
                    ' Splitting on single spaces gives back the words, because the trimmed line
                    ' has exactly one space between words.
                    Dim w() As String = temp.Split(" "c)
                    temp = ""
                    ' Single words will not need to be spaced out. 
                    If w.Length > 1 Then
                        ' Puts back the single space after each word except the last, so the last
                        ' word ends the line.
                        For j As Integer = 0 To w.Length - 2
                            w(j) += " "
                        Next
                        ' The extra spaces go round the gaps from left to right until all have
                        ' been placed. For example, with three words and space = 5, the gaps get
                        ' +1 in the order gap0, gap1, gap0, gap1, gap0, so the first gap gets 3
                        ' extra spaces and the second gets 2.
                        Dim sp As Integer = 0
                        ' Continually loop through the words and increment the 
                        ' spaces between them until we find the text fills the width of the label. 
                        Do
                            ' Each pass adds at least one space and space is at least 1 here, so
                            ' sp always reaches space and the loop ends.
                            For k As Integer = 0 To w.Length - 2
                                w(k) += " "
                                sp += 1
                                If sp = space Then
                                    Exit Do
                                End If
                            Next
                        Loop
                    End If
                    ' Joins the widened words. A single word is emitted without extra spaces.
                    For l As Integer = 0 To w.Length - 1
                        temp += w(l)
                    Next
                End If
                ' No line break is inserted; the padded line ends with one space, so the layout
                ' relies on the Label wrapping the text at the same width.
                label_withText.Text += temp & " "
                ' The word that did not fit starts the next line.
                temp = words(i).ToString() & " "
            End If
            ' If we find the last word then just add it to the label. 
            If i = words.Length - 1 Then
                ' temp holds the last, unfinished line, which is added without widening, so the
                ' final line stays ragged.
                label_withText.Text += temp
            End If
        Next
    End Sub '################
    ''' <summary>
    ''' Loads the dice images from data\bitmap\kostki. Each file name must be a whole number, which
    ''' becomes that image's value, so "2.jpg" gives the value 2.
    ''' </summary>
    Public Sub GenerujKostki()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\kostki")
        ' GetFiles throws if the folder does not exist, and that exception is not caught here.
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        Dim fri As FileInfo
        Dim i As Integer = 0
        For Each fri In fiArr

            ' The extension comparison is case-sensitive, so ".JPG" or ".png" files are skipped
            ' without a message.
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                Try
                    ' The name is parsed before the image is loaded. A name such as "dwa.jpg"
                    ' throws a FormatException at this point, and neither list gets an entry, so
                    ' the two lists stay aligned.
                    Dim wartosc As Integer = Convert.ToInt32(IO.Path.GetFileNameWithoutExtension(fri.Name))

                    ' Image.FromFile keeps the file open for as long as the image lives.
                    Dim kostka As Bitmap = CType(Bitmap.FromFile(fri.FullName), Bitmap)
                    ' White pixels become transparent, so a white background around the dice does
                    ' not show.
                    kostka.MakeTransparent(Color.White)
                    ' Both lists are added to only after the parse and the load have succeeded,
                    ' which keeps their indices paired.
                    listakostek.Add(kostka)
                    listaWartosciKosci.Add(wartosc)
                Catch ex As Exception
                    ' The message is shown once for each bad file, and the loop goes on with the
                    ' remaining files.
                    MsgBox("Niestety nie udało nam się przenieść kostki o nazwie: " & vbCrLf & vbCrLf & fri.FullName.ToString & vbCrLf & vbCrLf &
                           "  musisz użyć nazwy składającej się tylko i wyłącznie z cyfr np:" & vbCrLf & vbCrLf &
                           " obrazek kostki z dwiema kropkami musi mieć nazwę '2.jpg' lub '2.bmp' wtedy zostanie dodany prawidłowo.")
                End Try
            End If
            i += 1
        Next
    End Sub '####################
    ''' <summary>
    ''' Every card slot is filled either from a file in data\bitmap\karty or, if that file does not
    ''' exist, from the embedded resource of the same name. The list sizes are therefore fixed: two
    ''' backs and thirteen cards for each of the four suits. A file that exists but cannot be read
    ''' as an image throws out of this method, leaving the lists partly filled.
    ''' </summary>
    Public Sub Generujkarty()
        '#############################rewers karty 
        If File.Exists(Application.StartupPath & "\Data\Bitmap\karty\rewers.bmp") Then
            ' The existence check and the load use differently cased paths, which Windows file
            ' names treat as the same.
            listaKart_rewers.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\rewers.bmp"))
        Else
            ' The embedded fallback keeps index 0 filled even when the folder is empty.
            listaKart_rewers.Add(My.Resources.rewers)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\rewers_m.bmp") Then
            ' This second back image always goes to index 1.
            listaKart_rewers.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\rewers_m.bmp"))
        Else
            listaKart_rewers.Add(My.Resources.rewers_m)
        End If
        '#############################################################################################################################serca
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_as.bmp") Then
            ' Files with the prefix s_ fill listaKart_serca in the order ace, 2 to 10, J, Q, K.
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_as.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_as)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_2.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_2.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_2)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_3.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_3.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_3)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_4.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_4.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_4)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_5.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_5.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_5)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_6.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_6.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_6)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_7.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_7.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_7)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_8.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_8.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_8)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_9.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_9.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_9)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_10.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_10.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_10)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_J.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_J.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_J)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_Q.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_Q.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_Q)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\s_K.bmp") Then
            listaKart_serca.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\s_K.bmp"))
        Else
            listaKart_serca.Add(My.Resources.s_K)
        End If
        '##############################################################################################################dzwonki
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_as.bmp") Then
            ' Files with the prefix d_ fill listaKart_dzwonki in the same thirteen-card order as
            ' the s_ cards.
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_as.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_as)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_2.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_2.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_2)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_3.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_3.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_3)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_4.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_4.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_4)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_5.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_5.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_5)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_6.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_6.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_6)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_7.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_7.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_7)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_8.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_8.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_8)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_9.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_9.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_9)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_10.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_10.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_10)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_J.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_J.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_J)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_Q.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_Q.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_Q)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\d_K.bmp") Then
            listaKart_dzwonki.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\d_K.bmp"))
        Else
            listaKart_dzwonki.Add(My.Resources.d_K)
        End If
        '#######################################################################################################################zyro
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_as.bmp") Then
            ' Files with the prefix z_ fill listaKart_zyro in the same thirteen-card order.
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_as.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_as)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_2.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_2.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_2)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_3.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_3.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_3)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_4.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_4.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_4)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_5.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_5.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_5)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_6.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_6.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_6)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_7.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_7.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_7)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_8.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_8.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_8)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_9.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_9.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_9)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_10.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_10.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_10)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_J.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_J.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_J)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_Q.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_Q.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_Q)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\z_K.bmp") Then
            listaKart_zyro.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\z_K.bmp"))
        Else
            listaKart_zyro.Add(My.Resources.z_K)
        End If
        '##################################################################################################################### wino
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_as.bmp") Then
            ' Files with the prefix w_ fill listaKart_wino in the same thirteen-card order.
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_as.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_as)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_2.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_2.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_2)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_3.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_3.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_3)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_4.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_4.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_4)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_5.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_5.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_5)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_6.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_6.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_6)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_7.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_7.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_7)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_8.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_8.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_8)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_9.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_9.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_9)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_10.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_10.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_10)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_J.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_J.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_J)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_Q.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_Q.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_Q)
        End If
        If File.Exists(Application.StartupPath & "\data\bitmap\karty\w_K.bmp") Then
            listaKart_wino.Add(New Bitmap(Application.StartupPath & "\data\bitmap\karty\w_K.bmp"))
        Else
            listaKart_wino.Add(My.Resources.w_K)
        End If
    End Sub '#################################
    ''' <summary>
    ''' Adds three parallel entries for each accepted picture in data\bitmap\znaczki_male: the
    ''' image, a True flag and the name without its extension. The order of the entries follows the
    ''' order GetFiles returns, which the code does not sort.
    ''' </summary>
    Public Sub GenerujListeObrazkow_listaObrazkowDoZapamietania()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_male")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                listaObrazkowDoZapamietania_trueFalse.Add(True)
                listaObrazkowDoZapamietania_nazwyObrazkow.Add((IO.Path.GetFileNameWithoutExtension(fri.Name)).ToString)
                ' Bitmap.FromFile returns an Image, and adding it to a List(Of Bitmap) relies on
                ' an implicit conversion to Bitmap.
                listaObrazkowDoZapamietania.Add(Bitmap.FromFile(fri.FullName))
            End If
        Next
    End Sub '#####################################################3
    ''' <summary>
    ''' Loads the same folder again into a separate list of new Bitmap objects, without flags or
    ''' names.
    ''' </summary>
    Public Sub GenerujListeObrazkow_listaObrazkowDoZapamietania_doNowegoWkolekcji()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_male")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                listaObrazkowDoZapamietania_nowyWKolekcji.Add(Bitmap.FromFile(fri.FullName))
            End If
        Next
    End Sub '##############
    ''' <summary>
    ''' Loads the pictures from data\bitmap\gra_liczenie_w_pamieci and pairs each one with a count
    ''' of 0 at the same index.
    ''' </summary>
    Public Sub GenerujListeObrazkow()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\gra_liczenie_w_pamieci")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                obrazkiD0Liczenia_w_pamieci.Add(Bitmap.FromFile(fri.FullName))
                ilosci_obrazkiD0Liczenia_w_pamieci.Add(0)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends the large stamps from data\bitmap\znaczki_duze\1 to the same listaZnaczkow and flag
    ''' pair that generujListeZnaczkow fills, so the order in which the two are called decides which
    ''' stamps get the lower indices.
    ''' </summary>
    Public Sub generujListeZnaczkow_dodatkowych()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_duze\1")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                listaZnaczkow.Add(Bitmap.FromFile(fri.FullName))
                listaznaczkowTrueFalse.Add(False)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clearing first lets this loader run again without doubling the arrows.
    ''' </summary>
    Public Sub generujListeStrzalek()
        listastrzalek_gora.Clear()
        listastrzalek_dol.Clear()
        listastrzalek_lewe.Clear()
        listastrzalek_prawe.Clear()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\strzalki")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                ' Each file is sorted by a case-sensitive substring of its name, and the first
                ' match wins in the order lewo, prawo, gora, dol. For example,
                ' "strzalka_lewo_1.bmp" goes to listastrzalek_lewe, and a name that matches none
                ' of the four words is skipped.
                If fri.Name.Contains("lewo") Then
                    listastrzalek_lewe.Add(Bitmap.FromFile(fri.FullName))
                    ' The image just added, at the last index, has its white made transparent.
                    listastrzalek_lewe(listastrzalek_lewe.Count - 1).MakeTransparent(Color.White)
                ElseIf fri.Name.Contains("prawo") Then
                    listastrzalek_prawe.Add(Bitmap.FromFile(fri.FullName))
                    listastrzalek_prawe(listastrzalek_prawe.Count - 1).MakeTransparent(Color.White)
                ElseIf fri.Name.Contains("gora") Then
                    listastrzalek_gora.Add(Bitmap.FromFile(fri.FullName))
                    listastrzalek_gora(listastrzalek_gora.Count - 1).MakeTransparent(Color.White)
                ElseIf fri.Name.Contains("dol") Then
                    listastrzalek_dol.Add(Bitmap.FromFile(fri.FullName))
                    listastrzalek_dol(listastrzalek_dol.Count - 1).MakeTransparent(Color.White)
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Appends the small stamps from data\bitmap\znaczki_male with their flags set to False, one
    ''' flag for each image.
    ''' </summary>
    Public Sub generujListeZnaczkow()
        Dim DirIn As String = ""
        Dim di As New DirectoryInfo(My.Application.Info.DirectoryPath & "\data\bitmap\znaczki_male")
        Dim fiArr As FileInfo() = di.GetFiles("*.*")
        For Each fri As FileInfo In fiArr
            If fri.Extension = ".jpg" Or fri.Extension = ".gif" Or fri.Extension = ".bmp" Then
                listaZnaczkow.Add(Bitmap.FromFile(fri.FullName))
                listaznaczkowTrueFalse.Add(False)
            End If
        Next
    End Sub
    '########################################################################### listy słów
    ''' <summary>
    ''' Appends every word of one word file in data\pliki txt\slowa (the files Edytuj_slowa edits,
    ''' one word per line) to lista. A missing file adds nothing.
    ''' </summary>
    Private Sub wczytajSlowa(ByVal nazwaPliku As String, ByRef lista As List(Of String))
        ' The path is built from the application folder.
        Dim sciezka As String = My.Application.Info.DirectoryPath & "\data\pliki txt\slowa\" & nazwaPliku
        ' A missing file leaves lista unchanged and raises no error.
        If Not File.Exists(sciezka) Then Exit Sub
        ' ReadAllText decodes the file as UTF-8 unless a byte order mark says otherwise, so Polish
        ' letters survive only if the file is saved to match. Splitting on spaces, tabs, CR and LF
        ' with empty entries removed turns "kot\r\npies" into "kot" and "pies". Duplicate words
        ' are kept.
        For Each slowo As String In File.ReadAllText(sciezka).Split(New Char() {" "c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            lista.Add(slowo)
        Next
    End Sub
    ''' <summary>
    ''' Appends the words of every length file (3 to 20 letters) that begin with litera, ignoring
    ''' case, so the letter lists follow the same edited files.
    ''' </summary>
    Private Sub wczytajSlowaNaLitere(ByVal litera As String, ByRef lista As List(Of String))
        ' All eighteen length files are read again on every call, so loading all seventeen letter
        ' lists reads each file seventeen times.
        Dim wszystkie As New List(Of String)
        For dlugosc As Integer = 3 To 20
            wczytajSlowa(dlugosc.ToString & "literowe.txt", wszystkie)
        Next
        For Each slowo As String In wszystkie
            ' The ordinal, case-insensitive test takes "Ala" and "ala" for "A", but not a word
            ' starting with "Ą", because that is a different character from "A".
            If slowo.StartsWith(litera, StringComparison.OrdinalIgnoreCase) Then lista.Add(slowo)
        Next
    End Sub
    ''' <summary>
    ''' The length loaders append, so calling one twice doubles its list.
    ''' </summary>
    Public Sub GenerujLista3Literowa()
        wczytajSlowa("3literowe.txt", lista_3literowa)
    End Sub
    Public Sub GenerujLista4Literowa()
        wczytajSlowa("4literowe.txt", lista_4literowa)
    End Sub
    Public Sub GenerujLista5Literowa()
        wczytajSlowa("5literowe.txt", lista_5literowa)
    End Sub
    Public Sub GenerujLista6Literowa()
        wczytajSlowa("6literowe.txt", lista_6literowa)
    End Sub
    Public Sub GenerujLista7Literowa()
        wczytajSlowa("7literowe.txt", lista_7literowa)
    End Sub
    Public Sub GenerujLista8Literowa()
        wczytajSlowa("8literowe.txt", lista_8literowa)
    End Sub
    Public Sub GenerujLista9Literowa()
        wczytajSlowa("9literowe.txt", lista_9literowa)
    End Sub
    Public Sub GenerujLista10Literowa()
        wczytajSlowa("10literowe.txt", lista_10literowa)
    End Sub
    Public Sub GenerujLista11Literowa()
        wczytajSlowa("11literowe.txt", lista_11literowa)
    End Sub
    Public Sub GenerujLista12Literowa()
        wczytajSlowa("12literowe.txt", lista_12literowa)
    End Sub
    Public Sub GenerujLista13Literowa()
        wczytajSlowa("13literowe.txt", lista_13literowa)
    End Sub
    Public Sub GenerujLista14Literowa()
        wczytajSlowa("14literowe.txt", lista_14literowa)
    End Sub
    Public Sub GenerujLista15Literowa()
        wczytajSlowa("15literowe.txt", lista_15literowa)
    End Sub
    Public Sub GenerujLista16Literowa()
        wczytajSlowa("16literowe.txt", lista_16literowa)
    End Sub
    Public Sub GenerujLista17Literowa()
        wczytajSlowa("17literowe.txt", lista_17literowa)
    End Sub
    Public Sub GenerujLista18Literowa()
        wczytajSlowa("18literowe.txt", lista_18literowa)
    End Sub
    Public Sub GenerujLista19Literowa()
        wczytajSlowa("19literowe.txt", lista_19literowa)
    End Sub
    Public Sub GenerujLista20Literowa()
        wczytajSlowa("20literowe.txt", lista_20literowa)
    End Sub
    ''' <summary>
    ''' The letter loaders also append, and each takes its words from all the length files, not from
    ''' a letter file.
    ''' </summary>
    Public Sub Generuj_listeA()
        wczytajSlowaNaLitere("A", listaA)
    End Sub
    Public Sub Generuj_listeB()
        wczytajSlowaNaLitere("B", listaB)
    End Sub
    Public Sub Generuj_listeC()
        wczytajSlowaNaLitere("C", listaC)
    End Sub
    Public Sub Generuj_listeD()
        wczytajSlowaNaLitere("D", listaD)
    End Sub
    Public Sub Generuj_listeE()
        wczytajSlowaNaLitere("E", listaE)
    End Sub
    Public Sub Generuj_listeF()
        wczytajSlowaNaLitere("F", listaF)
    End Sub
    Public Sub Generuj_listeG()
        wczytajSlowaNaLitere("G", listaG)
    End Sub
    Public Sub Generuj_listeH()
        wczytajSlowaNaLitere("H", listaH)
    End Sub
    Public Sub Generuj_listeI()
        wczytajSlowaNaLitere("I", listaI)
    End Sub
    Public Sub Generuj_listeJ()
        wczytajSlowaNaLitere("J", listaJ)
    End Sub
    Public Sub Generuj_listeK()
        wczytajSlowaNaLitere("K", listaK)
    End Sub
    Public Sub Generuj_listeL()
        wczytajSlowaNaLitere("L", listaL)
    End Sub
    Public Sub Generuj_listeM()
        wczytajSlowaNaLitere("M", listaM)
    End Sub
    Public Sub Generuj_listeN()
        wczytajSlowaNaLitere("N", listaN)
    End Sub
    Public Sub Generuj_listeO()
        wczytajSlowaNaLitere("O", listaO)
    End Sub
    Public Sub Generuj_listeP()
        wczytajSlowaNaLitere("P", listaP)
    End Sub
    ''' <summary>
    ''' R follows P; there is no loader for Q.
    ''' </summary>
    Public Sub Generuj_listeR()
        wczytajSlowaNaLitere("R", listaR)
    End Sub
End Class
