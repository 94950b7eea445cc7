' Builds one round of an arithmetic exercise on caller-supplied labels. generator_fontow runs
' first: it fills font2 and font3, which generujIloscWierszy later puts on the equation labels.
' Each generujIloscWierszy call picks two random operands sized by a difficulty value and one of
' four operations. It writes the equation into odp1 and odp3 and stores the correct value in
' wynik. It also tags four answer labels through their Name and Click handlers, so clicking one
' colours it green (PB_prawda) or red (PB_falsz). Hover handlers shade the answer labels, and
' odlaczHandlery clears earlier wiring so handlers from repeated rounds never stack.
Option Explicit On
Imports System.IO
Imports System.Drawing.Text

Public Class zadanie11_TM
    ''' <summary>
    ''' One Random instance kept for the object's lifetime, so successive rounds draw from a single
    ''' sequence.
    ''' </summary>
    Dim randomNum As New Random
    ''' <summary>
    ''' Correct value of the current round's equation; Double because the operation-3 branch
    ''' computes it with "/".
    ''' </summary>
    Dim wynik As Double
    Dim rodzaj_dzialania_kontroler As Integer
    Dim wiecej As Integer
    Dim privateFonts As New PrivateFontCollection()

    Public szanse As Integer = 3
    ''' <summary>
    ''' Operands from the previous round, overwritten at the end of each difficulty branch.
    ''' </summary>
    Dim cyfra1_1 As Integer = 0
    Dim cyfra2_2 As Integer = 0
    ''' <summary>
    ''' font2 (68 pt) and font3 (50 pt) are filled only by generator_fontow.
    ''' </summary>
    Public font2, font3 As Font
    ''' <summary>
    ''' Loads the bundled font file when it exists beside the executable, otherwise falls back to
    ''' Arial. Both paths give odp1–odp3 the 68 pt font, colour odp2 red and publish the two sizes.
    ''' </summary>
    Sub generator_fontow(ByRef odp1 As Label, ByRef odp2 As Label, ByRef odp3 As Label)
        If File.Exists(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf") Then
            privateFonts.AddFontFile(My.Application.Info.DirectoryPath & "\data\BuxtonSketch.ttf")
            ' Families(0) is taken because only one file is added before this point on the first
            ' call.
            Dim _font1 As New Font(privateFonts.Families(0), 68)
            Dim __font As New Font(privateFonts.Families(0), 50)
            odp1.Font = _font1
            odp2.Font = _font1
            odp3.Font = _font1
            odp2.ForeColor = Color.Red

            font2 = _font1
            font3 = __font
        Else
            Dim _font1 As New Font("Arial", 68)
            Dim __font As New Font("Arial", 50)
            odp1.Font = _font1
            odp2.Font = _font1
            odp3.Font = _font1
            odp2.ForeColor = Color.Red

            font2 = _font1
            font3 = __font
        End If
    End Sub
    ''' <summary>
    ''' Sets up one round. The difficulty value picks the operand ranges and font, a random
    ''' operation picks the equation form, and the four answer labels are tagged with the label for
    ''' that operation as correct.
    ''' </summary>
    Sub generujIloscWierszy(ByRef odp1 As Label, ByRef odp2 As Label, ByRef odp3 As Label, ByVal poziomTrudnosci As Integer, ByRef _label1 As Label, ByRef _label2 As Label, ByRef _label3 As Label, ByRef _label4 As Label)
        ' Removing old hover and click handlers first means each label ends up with exactly one
        ' Click handler for this round, instead of both PB_prawda and PB_falsz from earlier
        ' rounds.
        odlaczHandlery(_label1)
        odlaczHandlery(_label2)
        odlaczHandlery(_label3)
        odlaczHandlery(_label4)
        AddHandler _label2.MouseEnter, AddressOf mouseEnterGlow
        AddHandler _label2.MouseLeave, AddressOf mouseleaveGlow
        AddHandler _label1.MouseEnter, AddressOf mouseEnterGlow
        AddHandler _label1.MouseLeave, AddressOf mouseleaveGlow
        AddHandler _label3.MouseEnter, AddressOf mouseEnterGlow
        AddHandler _label3.MouseLeave, AddressOf mouseleaveGlow
        AddHandler _label4.MouseEnter, AddressOf mouseEnterGlow
        AddHandler _label4.MouseLeave, AddressOf mouseleaveGlow

        ' Clears green, red or gray left over from the previous round.
        _label1.BackColor = Color.Transparent
        _label2.BackColor = Color.Transparent
        _label3.BackColor = Color.Transparent
        _label4.BackColor = Color.Transparent


        Dim _cyfra1 As Integer = 0
        Dim _cyfra2 As Integer = 0
        Dim _cyfra3 As Integer = 0
        wynik = 0
        ' Random.Next's upper bound is exclusive. Up to 50, both operands are 1–9; from 51 to 100,
        ' both are 1–99; from 101 to 200, 1–999 and 1–99; above 200, both are 1–999. The larger
        ' ranges switch to the smaller font3.
        If poziomTrudnosci <= 50 Then
            _cyfra1 = randomNum.Next(1, 10)
            _cyfra2 = randomNum.Next(1, 10)
            If _cyfra1 = cyfra1_1 Then Dim a As Boolean = True
            If _cyfra2 = cyfra2_2 Then Dim a As Boolean = True


            cyfra1_1 = _cyfra1
            cyfra2_2 = _cyfra2
            odp1.Font = font2
            odp2.Font = font2
            odp3.Font = font2
        ElseIf poziomTrudnosci > 50 And poziomTrudnosci <= 100 Then
            _cyfra1 = randomNum.Next(1, 100)
            _cyfra2 = randomNum.Next(1, 100)
            If _cyfra1 = cyfra1_1 Then Dim a As Boolean = True
            If _cyfra2 = cyfra2_2 Then Dim a As Boolean = True


            cyfra1_1 = _cyfra1
            cyfra2_2 = _cyfra2
            odp1.Font = font2
            odp2.Font = font2
            odp3.Font = font2
        ElseIf poziomTrudnosci > 100 And poziomTrudnosci <= 200 Then
            _cyfra1 = randomNum.Next(1, 1000)
            _cyfra2 = randomNum.Next(1, 100)

            If _cyfra1 = cyfra1_1 Then Dim a As Boolean = True
            If _cyfra2 = cyfra2_2 Then Dim a As Boolean = True


            cyfra1_1 = _cyfra1
            cyfra2_2 = _cyfra2
            odp1.Font = font3
            odp2.Font = font3
            odp3.Font = font3
        Else
            _cyfra1 = randomNum.Next(1, 1000)
            _cyfra2 = randomNum.Next(1, 1000)

            If _cyfra1 = cyfra1_1 Then Dim a As Boolean = True
            If _cyfra2 = cyfra2_2 Then Dim a As Boolean = True


            cyfra1_1 = _cyfra1
            cyfra2_2 = _cyfra2
            odp1.Font = font3
            odp2.Font = font3
            odp3.Font = font3
        End If
        ' Next(0, 4) yields 0–3. 0 is sum, 1 is difference, 2 is product and 3 is quotient; the
        ' correct label is _label2, _label3, _label1 or _label4 respectively.
        rodzaj_dzialania_kontroler = randomNum.Next(0, 4)

        If rodzaj_dzialania_kontroler = 0 Then
            odp1.Text = _cyfra1.ToString
            odp3.Text = _cyfra2.ToString & " = " & (_cyfra1 + _cyfra2).ToString

            wynik = (_cyfra1 + _cyfra2)
            _label1.Name = "falsz"
            _label2.Name = "prawda"
            _label3.Name = "falsz"
            _label4.Name = "falsz"

            AddHandler _label1.Click, AddressOf PB_falsz
            AddHandler _label2.Click, AddressOf PB_prawda
            AddHandler _label3.Click, AddressOf PB_falsz
            AddHandler _label4.Click, AddressOf PB_falsz


        ElseIf rodzaj_dzialania_kontroler = 1 Then
            odp1.Text = _cyfra1.ToString
            ' The result can be negative. For example, 3 and 8 show "8 = -5".
            odp3.Text = _cyfra2.ToString & " = " & (_cyfra1 - _cyfra2).ToString
            wynik = (_cyfra1 - _cyfra2)
            _label1.Name = "falsz"
            _label2.Name = "falsz"
            _label3.Name = "prawda"
            _label4.Name = "falsz"
            AddHandler _label1.Click, AddressOf PB_falsz
            AddHandler _label2.Click, AddressOf PB_falsz
            AddHandler _label3.Click, AddressOf PB_prawda
            AddHandler _label4.Click, AddressOf PB_falsz


        ElseIf rodzaj_dzialania_kontroler = 2 Then
            odp1.Text = _cyfra1.ToString
            odp3.Text = _cyfra2.ToString & " = " & (_cyfra1 * _cyfra2).ToString
            wynik = (_cyfra1 * _cyfra2)

            ' a / b matches wynik = a * b only when the second operand is 1. For
            ' example, 7 and 1 give 7 = 7, and then labels 1 and 4 both count as correct.
            If (_cyfra1 / _cyfra2) = wynik Then
                _label1.Name = "prawda"
                _label2.Name = "falsz"
                _label3.Name = "falsz"
                _label4.Name = "prawda"


                AddHandler _label1.Click, AddressOf PB_prawda
                AddHandler _label2.Click, AddressOf PB_falsz
                AddHandler _label3.Click, AddressOf PB_falsz
                AddHandler _label4.Click, AddressOf PB_prawda
            Else
                _label1.Name = "prawda"
                _label2.Name = "falsz"
                _label3.Name = "falsz"
                _label4.Name = "falsz"


                AddHandler _label1.Click, AddressOf PB_prawda
                AddHandler _label2.Click, AddressOf PB_falsz
                AddHandler _label3.Click, AddressOf PB_falsz
                AddHandler _label4.Click, AddressOf PB_falsz

            End If


        ElseIf rodzaj_dzialania_kontroler = 3 Then
            ' Division is shown as product over operand, so the quotient is always whole. For
            ' example, 4 and 6 show 24 in odp1 and "4 = 6" in odp3.
            odp1.Text = (_cyfra1 * _cyfra2).ToString
            odp3.Text = _cyfra1.ToString & " = " & _cyfra2.ToString
            wynik = ((_cyfra1 * _cyfra2) / _cyfra1)
            ' The product equals the quotient only when the first operand is 1. For example, 1 and
            ' 5 give 5 = 5, so labels 1 and 4 both count as correct.
            If (_cyfra1 * _cyfra2) = wynik Then
                _label1.Name = "prawda"
                _label2.Name = "falsz"
                _label3.Name = "falsz"
                _label4.Name = "prawda"


                AddHandler _label1.Click, AddressOf PB_prawda
                AddHandler _label2.Click, AddressOf PB_falsz
                AddHandler _label3.Click, AddressOf PB_falsz
                AddHandler _label4.Click, AddressOf PB_prawda
            Else
                _label1.Name = "falsz"
                _label2.Name = "falsz"
                _label3.Name = "falsz"
                _label4.Name = "prawda"


                AddHandler _label1.Click, AddressOf PB_falsz
                AddHandler _label2.Click, AddressOf PB_falsz
                AddHandler _label3.Click, AddressOf PB_falsz
                AddHandler _label4.Click, AddressOf PB_prawda

            End If
        End If

    End Sub
    ''' <summary>
    ''' The Click handler for the label tagged correct; it marks the clicked label green.
    ''' </summary>
    Sub PB_prawda(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, Label).BackColor = Color.Green
    End Sub
    Sub PB_falsz(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, Label).BackColor = Color.Red
    End Sub
    Sub mouseEnterGlow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DirectCast(sender, Label).BackColor = Color.DarkGray
    End Sub
    Sub mouseleaveGlow(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Leaving a label sets a translucent gray (alpha 40), which also replaces any green or red
        ' set by a click.
        DirectCast(sender, Label).BackColor = Color.FromArgb(40, Color.Gray)
    End Sub
    ''' <summary>
    ''' Removes this class's handlers from one label; removing a handler that was never attached
    ''' does nothing, so this is valid on the first round.
    ''' </summary>
    Private Sub odlaczHandlery(ByVal l As Label)
        RemoveHandler l.MouseEnter, AddressOf mouseEnterGlow
        RemoveHandler l.MouseLeave, AddressOf mouseleaveGlow
        RemoveHandler l.Click, AddressOf PB_prawda
        RemoveHandler l.Click, AddressOf PB_falsz
    End Sub

End Class
