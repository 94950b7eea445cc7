Imports System.Drawing.Drawing2D

''' <summary>
''' Places the exercise chosen for random training into losowe_treningi.Panel3_nieRes. Each branch
''' repeats the same four steps with a different form: clear the panel, make the form a child
''' control, centre it, then show it.
''' </summary>
Public Class LosowyTrening_Class

    ''' <summary>
    ''' zestaw picks the set (1 to 4) and numer picks the exercise inside it. A numer outside its
    ''' set's range matches no branch, so the panel is not cleared and whatever exercise was showing
    ''' stays visible. Only a zestaw outside 1 to 4 reaches the message box.
    ''' </summary>
    Sub WybierzGre(ByVal zestaw As Integer, ByVal numer As Integer)
        ' Set 1 accepts numer 0 to 8.
        If zestaw = 1 Then
            ' The tests on numer run in order and stop at the first match, so one call places at
            ' most one exercise; in set 1 a negative numer or one above 8 matches nothing, and the
            ' call returns without touching the panel or showing any message.
            If numer = 0 Then
                ' Clearing first keeps only one exercise in the panel at a time. Clear removes the
                ' previous form from the panel without disposing it.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                ' TopLevel has to be False before the Add below, because Windows Forms throws when
                ' a top-level form is added to another control's collection. Every branch keeps
                ' this order.
                dzien_zapamietywanieciagow.TopLevel = False
                ' Once it is added, the panel is the form's parent, so the Location set next is
                ' measured from the panel's top-left corner rather than from the screen.
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_zapamietywanieciagow)
                ' The "/" yields a Double that is converted to Integer for the Point, so halves
                ' round to the even number. With a form 400 wide, a panel 801 wide gives 200.5 and
                ' places it at 200, while 803 gives 201.5 and places it at 202. A form larger than
                ' the panel gets a negative offset and is clipped equally on both sides; a panel
                ' 600 wide and a form 700 wide give -50.
                dzien_zapamietywanieciagow.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_zapamietywanieciagow.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_zapamietywanieciagow.Height) / 2)
                ' Show comes last, so the form first appears already embedded in the panel and
                ' centred.
                dzien_zapamietywanieciagow.Show()
            ElseIf numer = 1 Then
                ' Same four steps as numer 0 with another form. A new exercise copied from any
                ' block must keep TopLevel = False ahead of Add, as every existing branch does.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_kwadratyPamieciowe.TopLevel = False
                ' Because the collection was emptied just above, this form becomes the panel's
                ' only child after Add.
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_kwadratyPamieciowe)
                ' The vertical offset works like the horizontal one: a panel 500 high and a form
                ' 300 high give (500 - 300) / 2 = 100, so the form starts 100 pixels below the
                ' panel's top edge.
                dzien_kwadratyPamieciowe.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_kwadratyPamieciowe.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_kwadratyPamieciowe.Height) / 2)
                ' With TopLevel already False, Show makes the form visible inside the panel
                ' instead of opening a separate window.
                dzien_kwadratyPamieciowe.Show()
            ElseIf numer = 2 Then
                ' Clear takes out every control in Panel3_nieRes, not only the previously shown
                ' exercise, so anything else placed in this panel is removed too whenever an
                ' exercise is chosen.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_liczenieObrazkowWPamieci.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_liczenieObrazkowWPamieci)
                ' The centre is computed once, from the sizes read here; nothing in this method
                ' reacts to a later resize of the panel, so the form keeps this Location until the
                ' method places it again.
                dzien_liczenieObrazkowWPamieci.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_liczenieObrazkowWPamieci.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_liczenieObrazkowWPamieci.Height) / 2)
                dzien_liczenieObrazkowWPamieci.Show()
            ElseIf numer = 3 Then
                ' If the same exercise is chosen twice in a row, Clear takes this form out and Add
                ' puts it back, so the panel still holds it once and its position is worked out
                ' afresh.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_zadanieZkwadratamiOpis.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_zadanieZkwadratamiOpis)
                ' When the panel and the form are the same size, both offsets are 0 and the form
                ' covers the panel exactly from its top-left corner.
                dzien_zadanieZkwadratamiOpis.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_zadanieZkwadratamiOpis.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_zadanieZkwadratamiOpis.Height) / 2)
                dzien_zadanieZkwadratamiOpis.Show()
            ElseIf numer = 4 Then

                ' No branch creates a form; each one reuses the object its name refers to, so a
                ' form removed here keeps whatever state it had and is only re-added when chosen
                ' again.
                losowe_treningi.Panel3_nieRes.Controls.Clear()

                ' If this form currently sits in another container, the Add below moves it into
                ' the panel, because a Windows Forms control belongs to one parent collection at a
                ' time.
                Dialog_kolejnoscElementow.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_kolejnoscElementow)
                ' A Form's Width and Height are its outer size, so any border or title bar the
                ' form keeps is included in the centring arithmetic.
                Dialog_kolejnoscElementow.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_kolejnoscElementow.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_kolejnoscElementow.Height) / 2)
                Dialog_kolejnoscElementow.Show()
            ElseIf numer = 5 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                ' Each of the 35 branches in this method names a different form, so every valid
                ' (zestaw, numer) pair leads to its own exercise and no form is reached from two
                ' pairs.
                ZapamietywanieZnaczkow_dialog.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(ZapamietywanieZnaczkow_dialog)
                ZapamietywanieZnaczkow_dialog.Location = New Point((losowe_treningi.Panel3_nieRes.Width - ZapamietywanieZnaczkow_dialog.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - ZapamietywanieZnaczkow_dialog.Height) / 2)
                ZapamietywanieZnaczkow_dialog.Show()
            ElseIf numer = 6 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                ' Set 1 branches from numer 4 on are spaced differently from the first four, but
                ' the statements and their order are identical.
                TechnikiPamieciowe_memory_info.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(TechnikiPamieciowe_memory_info)
                TechnikiPamieciowe_memory_info.Location = New Point((losowe_treningi.Panel3_nieRes.Width - TechnikiPamieciowe_memory_info.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - TechnikiPamieciowe_memory_info.Height) / 2)
                TechnikiPamieciowe_memory_info.Show()
            ElseIf numer = 7 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                ' Only the form name changes between branches; the panel and the centring formula
                ' are the same in every branch.
                polozeniekart_info.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(polozeniekart_info)
                polozeniekart_info.Location = New Point((losowe_treningi.Panel3_nieRes.Width - polozeniekart_info.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - polozeniekart_info.Height) / 2)
                polozeniekart_info.Show()
            ElseIf numer = 8 Then

                ' Last test in set 1. numer 9, 10 or 11, which set 2 accepts, matches nothing
                ' here, so the same numer gives a different exercise or none at all depending on
                ' zestaw.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Neuron_dialog.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Neuron_dialog)
                Neuron_dialog.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Neuron_dialog.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Neuron_dialog.Height) / 2)
                Neuron_dialog.Show()

            End If
        ElseIf zestaw = 2 Then
            ' Set 2 has the widest range and accepts numer 0 to 11.
            If numer = 0 Then
                ' Set 2 tests numer 0 to 11 in order; numer 12 or above, or below 0, passes every
                ' test and the call ends with the panel unchanged and no message.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Dialog_dzialaniaMatematyczne.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_dzialaniaMatematyczne)
                ' Vertical halves round to even too: a panel 451 high and a form 300 high give
                ' 75.5, placed at 76, and a panel 453 high gives 76.5, also placed at 76.
                Dialog_dzialaniaMatematyczne.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_dzialaniaMatematyczne.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_dzialaniaMatematyczne.Height) / 2)
                Dialog_dzialaniaMatematyczne.Show()
            ElseIf numer = 1 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Dialog_MniejszyWiekszy.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_MniejszyWiekszy)
                ' A form taller than the panel gets a negative top: a panel 400 high and a form
                ' 500 high give -50, so 50 rows are hidden above and 50 below.
                Dialog_MniejszyWiekszy.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_MniejszyWiekszy.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_MniejszyWiekszy.Height) / 2)
                Dialog_MniejszyWiekszy.Show()
            ElseIf numer = 2 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                GraWkolory_cwiczenia.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(GraWkolory_cwiczenia)
                ' Location is assigned after Add here as in every branch, so the value is read
                ' against the panel that now contains the form.
                GraWkolory_cwiczenia.Location = New Point((losowe_treningi.Panel3_nieRes.Width - GraWkolory_cwiczenia.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - GraWkolory_cwiczenia.Height) / 2)
                GraWkolory_cwiczenia.Show()
            ElseIf numer = 3 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                podobienstwa_cwiczenie.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(podobienstwa_cwiczenie)
                ' The width and height offsets are computed independently, so a form can be
                ' centred horizontally while overflowing vertically, or the other way round.
                podobienstwa_cwiczenie.Location = New Point((losowe_treningi.Panel3_nieRes.Width - podobienstwa_cwiczenie.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - podobienstwa_cwiczenie.Height) / 2)
                podobienstwa_cwiczenie.Show()
            ElseIf numer = 4 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                Dialog_odnajdowanieLiter.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_odnajdowanieLiter)
                ' Both operands of each subtraction are Integer sizes, so the difference is exact
                ' before the "/" turns it into a Double for rounding.
                Dialog_odnajdowanieLiter.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_odnajdowanieLiter.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_odnajdowanieLiter.Height) / 2)
                Dialog_odnajdowanieLiter.Show()
            ElseIf numer = 5 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                dzien_kostki.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_kostki)
                ' The form's size is read as it is at this moment; if the form changes its own
                ' size later, it is not re-centred by this method.
                dzien_kostki.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_kostki.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_kostki.Height) / 2)
                dzien_kostki.Show()
            ElseIf numer = 6 Then

                losowe_treningi.Panel3_nieRes.Controls.Clear()

                Dialog_segregacja.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_segregacja)
                ' When the panel is empty of width, for example 0 wide with a form 300 wide, the
                ' offset is -150 and the form lies entirely outside the visible area horizontally.
                Dialog_segregacja.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_segregacja.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_segregacja.Height) / 2)
                Dialog_segregacja.Show()
            ElseIf numer = 7 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_sekwencjeKwadratow.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_sekwencjeKwadratow)
                dzien_sekwencjeKwadratow.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_sekwencjeKwadratow.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_sekwencjeKwadratow.Height) / 2)
                ' A caller drawing an exercise at random must keep numer inside the chosen set's
                ' own range: 9 exercises in set 1, 12 in set 2, 6 in set 3 and 8 in set 4.
                dzien_sekwencjeKwadratow.Show()
            ElseIf numer = 8 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Dialog_nowyWKolekcji.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_nowyWKolekcji)
                Dialog_nowyWKolekcji.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_nowyWKolekcji.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_nowyWKolekcji.Height) / 2)
                Dialog_nowyWKolekcji.Show()
            ElseIf numer = 9 Then
                ' numer 9 exists only in set 2; in every other set it matches no branch and the
                ' previously shown exercise remains on screen.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzialania_matematyczne_rodzajDzialania.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzialania_matematyczne_rodzajDzialania)
                dzialania_matematyczne_rodzajDzialania.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzialania_matematyczne_rodzajDzialania.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzialania_matematyczne_rodzajDzialania.Height) / 2)
                dzialania_matematyczne_rodzajDzialania.Show()
            ElseIf numer = 10 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                DoapsowanieDialog.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(DoapsowanieDialog)
                DoapsowanieDialog.Location = New Point((losowe_treningi.Panel3_nieRes.Width - DoapsowanieDialog.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - DoapsowanieDialog.Height) / 2)
                ' Show is called even when the form was already visible from an earlier call; the
                ' panel-clearing and re-adding above still run every time.
                DoapsowanieDialog.Show()
            ElseIf numer = 11 Then
                ' Last test in set 2; after it, control leaves the whole If chain, so no later set
                ' is checked once zestaw has matched.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Strzalki_dialog.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Strzalki_dialog)
                Strzalki_dialog.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Strzalki_dialog.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Strzalki_dialog.Height) / 2)
                Strzalki_dialog.Show()
            End If
        ElseIf zestaw = 3 Then
            ' Set 3 accepts numer 0 to 5.
            If numer = 0 Then
                ' Set 3 has only six exercises, so numer 6 to 11, all valid in set 2, silently do
                ' nothing when zestaw is 3.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_poszerzaniepolaWidzenia_zadanie1.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_poszerzaniepolaWidzenia_zadanie1)
                dzien_poszerzaniepolaWidzenia_zadanie1.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_poszerzaniepolaWidzenia_zadanie1.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_poszerzaniepolaWidzenia_zadanie1.Height) / 2)
                dzien_poszerzaniepolaWidzenia_zadanie1.Show()
            ElseIf numer = 1 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                cwiczenie6_literyWdwuchWierszach.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(cwiczenie6_literyWdwuchWierszach)
                ' A panel 600 wide and a form 600 wide give 0, while a panel 601 wide gives 0.5,
                ' which rounds to 0, so a one-pixel surplus lands entirely on the right.
                cwiczenie6_literyWdwuchWierszach.Location = New Point((losowe_treningi.Panel3_nieRes.Width - cwiczenie6_literyWdwuchWierszach.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - cwiczenie6_literyWdwuchWierszach.Height) / 2)
                cwiczenie6_literyWdwuchWierszach.Show()
            ElseIf numer = 2 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                literyNaOkregu_dialog.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(literyNaOkregu_dialog)
                literyNaOkregu_dialog.Location = New Point((losowe_treningi.Panel3_nieRes.Width - literyNaOkregu_dialog.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - literyNaOkregu_dialog.Height) / 2)
                ' As in every branch, the message box further down is never reached from here; it
                ' reacts only to an unknown zestaw, never to an unknown numer.
                literyNaOkregu_dialog.Show()
            ElseIf numer = 3 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dialog_rozszerzoneslowa.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dialog_rozszerzoneslowa)
                dialog_rozszerzoneslowa.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dialog_rozszerzoneslowa.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dialog_rozszerzoneslowa.Height) / 2)
                dialog_rozszerzoneslowa.Show()
            ElseIf numer = 4 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_trzyslowa.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_trzyslowa)
                dzien_trzyslowa.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_trzyslowa.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_trzyslowa.Height) / 2)
                ' The order Clear, TopLevel, Add, Location, Show is the same in every branch, so a
                ' change to the placement logic has to be repeated in each of the 35 blocks.
                dzien_trzyslowa.Show()
            ElseIf numer = 5 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_tekstZlinia.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_tekstZlinia)
                dzien_tekstZlinia.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_tekstZlinia.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_tekstZlinia.Height) / 2)
                ' Last test in set 3; numer 6 or higher ends here with nothing shown.
                dzien_tekstZlinia.Show()

            End If
        ElseIf zestaw = 4 Then
            '^^^^^^^^^^^^^^^^^^^^^^^^^^^^^^liczenie slow^^^^^^^^^^^^^^^^^^^^^^^

            If numer = 0 Then
                ' Set 4 accepts numer 0 to 7.
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                ' Set 4 starts like the others: the panel has already been cleared just above, so
                ' this form is the only child once it is added.
                szukanieSlowvb.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(szukanieSlowvb)
                szukanieSlowvb.Location = New Point((losowe_treningi.Panel3_nieRes.Width - szukanieSlowvb.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - szukanieSlowvb.Height) / 2)
                szukanieSlowvb.Show()
            ElseIf numer = 1 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                poszerzoneslowa_dzien5.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(poszerzoneslowa_dzien5)
                poszerzoneslowa_dzien5.Location = New Point((losowe_treningi.Panel3_nieRes.Width - poszerzoneslowa_dzien5.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - poszerzoneslowa_dzien5.Height) / 2)
                ' Blank lines after some set 4 branches carry no meaning; each branch still ends
                ' with Show.
                poszerzoneslowa_dzien5.Show()

            ElseIf numer = 2 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien_tekstPodzielonyNaSlowa.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien_tekstPodzielonyNaSlowa)
                dzien_tekstPodzielonyNaSlowa.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien_tekstPodzielonyNaSlowa.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien_tekstPodzielonyNaSlowa.Height) / 2)
                dzien_tekstPodzielonyNaSlowa.Show()

            ElseIf numer = 3 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Dialog_slowoObrazek.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dialog_slowoObrazek)
                Dialog_slowoObrazek.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dialog_slowoObrazek.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dialog_slowoObrazek.Height) / 2)
                ' A panel 800 wide and a form 601 wide give 99.5, placed at 100, so the extra
                ' pixel goes to the left margin here rather than the right.
                Dialog_slowoObrazek.Show()
            ElseIf numer = 4 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                dzien3_szukanieprzedrostkow.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(dzien3_szukanieprzedrostkow)
                dzien3_szukanieprzedrostkow.Location = New Point((losowe_treningi.Panel3_nieRes.Width - dzien3_szukanieprzedrostkow.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - dzien3_szukanieprzedrostkow.Height) / 2)
                dzien3_szukanieprzedrostkow.Show()
            ElseIf numer = 5 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                RozsypaneSlowa_dzien.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(RozsypaneSlowa_dzien)
                RozsypaneSlowa_dzien.Location = New Point((losowe_treningi.Panel3_nieRes.Width - RozsypaneSlowa_dzien.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - RozsypaneSlowa_dzien.Height) / 2)
                ' Because the panel is cleared first, the previous exercise disappears before this
                ' one is shown, and there is no moment with two exercises in the panel.
                RozsypaneSlowa_dzien.Show()
            ElseIf numer = 6 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                Dopasowywanieslow.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(Dopasowywanieslow)
                Dopasowywanieslow.Location = New Point((losowe_treningi.Panel3_nieRes.Width - Dopasowywanieslow.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - Dopasowywanieslow.Height) / 2)
                Dopasowywanieslow.Show()
            ElseIf numer = 7 Then
                losowe_treningi.Panel3_nieRes.Controls.Clear()
                listaslow_info_przed_cwiczeniem.TopLevel = False
                losowe_treningi.Panel3_nieRes.Controls.Add(listaslow_info_przed_cwiczeniem)
                listaslow_info_przed_cwiczeniem.Location = New Point((losowe_treningi.Panel3_nieRes.Width - listaslow_info_przed_cwiczeniem.Width) / 2, (losowe_treningi.Panel3_nieRes.Height - listaslow_info_przed_cwiczeniem.Height) / 2)
                ' Last branch of set 4 and of the method; afterwards nothing is reset, so this
                ' form stays in the panel until a later call clears it.
                listaslow_info_przed_cwiczeniem.Show()

            End If
        Else
            ' This branch leaves the panel untouched, so the previous exercise stays on screen
            ' behind the message.
            MsgBox("Problem")
        End If
    End Sub

End Class
