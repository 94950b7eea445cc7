' A Windows form whose button handler reads one hundred text boxes and saves the text of each as
' the word for one number from 0 to 99. Each value is saved under section "Cyfry_slowa" with a key
' from "cyfra_0" to "cyfra_99" by calling updatee_zapamietywanieLiczb through the
' Szybkosc_czytania_class field. On a click, the handler enables Zapamietywanie_liczb, plays a
' sound and makes all hundred saves in key order. It then asks Zapamietywanie_liczb to refresh
' through aktualizujSlow and closes the form. The refresh comes only after the last save, so the
' object that is enabled at the start reads a complete set.
Partial Public Class Info_Zapamietywanie_Liczb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The field has the same name as its type, so inside this class the name refers to this field
    ''' and not to the type. Every one of the hundred saves in Button1_Click is made through it.
    ''' </summary>
    Dim Szybkosc_czytania_class As Szybkosc_czytania_class

    ''' <summary>
    ''' TextBox31 to TextBox100 supply keys cyfra_30 to cyfra_99. Within each block of ten, the box
    ''' numbers run opposite to the keys. For example, TextBox31 feeds cyfra_39 and TextBox40 feeds
    ''' cyfra_30.
    ''' </summary>
    Friend WithEvents TextBox31 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox34 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox35 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox36 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox37 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox38 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox39 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox40 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox41 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox42 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox43 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox44 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox45 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox46 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox51 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox52 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox53 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox87 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox88 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox89 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox90 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox91 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox92 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox93 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox94 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox95 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox96 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox97 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox98 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox99 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox100 As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Maps boxes to keys in two patterns. For keys 0 to 9, key n comes from TextBox(n+1). For a
    ''' key n from 10 to 99 with tens digit t and units digit u, the value comes from TextBox(10t +
    ''' 10 - u). For example, cyfra_47 has t=4 and u=7, giving 40+10-7 = 43, so it reads TextBox43.
    ''' Any change to the layout of the boxes must keep these calls in step, or words will be saved
    ''' under the wrong numbers.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As System.EventArgs) Handles Button1.Click

        ' This runs before the sound and the saves. So Zapamietywanie_liczb is already enabled
        ' even if a later statement in this handler raises an exception and stops the rest.
        Zapamietywanie_liczb.Enabled = True
        ' The path is built from the application's own folder, not the current working directory,
        ' so the sound file must sit in data\sounds beside the program. By default
        ' My.Computer.Audio.Play plays in the background, so the saves below do not wait for the
        ' sound to finish. An exception from Play would end the handler before any value is saved.
        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\data\sounds\Bleeep-Public_D-17_hifi.wav")

        ' The first block runs forward: TextBox1 gives cyfra_0 through TextBox10 giving cyfra_9,
        ' so key n reads TextBox(n+1). Each call passes the box text exactly as typed. This
        ' handler does no trimming or checking, so an empty box is passed as an empty string.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_0", TextBox1.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_1", TextBox2.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_2", TextBox3.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_3", TextBox4.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_4", TextBox5.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_5", TextBox6.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_6", TextBox7.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_7", TextBox8.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_8", TextBox9.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_9", TextBox10.Text)


        ' From here on, each block of ten runs backward. Key cyfra_10 takes the highest box of the
        ' block, TextBox20, and cyfra_19 takes the lowest, TextBox11. For example, cyfra_14 has
        ' t=1 and u=4, giving 10+10-4 = 16, so it reads TextBox16.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_10", TextBox20.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_11", TextBox19.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_12", TextBox18.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_13", TextBox17.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_14", TextBox16.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_15", TextBox15.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_16", TextBox14.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_17", TextBox13.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_18", TextBox12.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_19", TextBox11.Text)


        ' Same backward pattern for the twenties. For example, cyfra_23 gives 20+10-3 = 27 and
        ' reads TextBox27, while cyfra_29 reads TextBox21.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_20", TextBox30.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_21", TextBox29.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_22", TextBox28.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_23", TextBox27.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_24", TextBox26.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_25", TextBox25.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_26", TextBox24.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_27", TextBox23.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_28", TextBox22.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_29", TextBox21.Text)

        ' In every backward block, only the key ending in 5 shares its number with its box. Here
        ' cyfra_35 reads TextBox35, because 30+10-5 = 35. The keys on either side of it move apart
        ' from their boxes in opposite directions.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_30", TextBox40.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_31", TextBox39.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_32", TextBox38.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_33", TextBox37.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_34", TextBox36.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_35", TextBox35.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_36", TextBox34.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_37", TextBox33.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_38", TextBox32.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_39", TextBox31.Text)

        ' The forties follow the same rule. For example, cyfra_40 reads TextBox50, since 40+10-0 =
        ' 50, and cyfra_49 reads TextBox41.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_40", TextBox50.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_41", TextBox49.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_42", TextBox48.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_43", TextBox47.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_44", TextBox46.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_45", TextBox45.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_46", TextBox44.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_47", TextBox43.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_48", TextBox42.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_49", TextBox41.Text)

        ' The fifties follow the same rule. For example, cyfra_52 gives 50+10-2 = 58 and reads
        ' TextBox58.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_50", TextBox60.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_51", TextBox59.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_52", TextBox58.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_53", TextBox57.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_54", TextBox56.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_55", TextBox55.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_56", TextBox54.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_57", TextBox53.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_58", TextBox52.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_59", TextBox51.Text)

        ' The sixties follow the same rule. For example, cyfra_61 gives 60+10-1 = 69 and reads
        ' TextBox69.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_60", TextBox70.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_61", TextBox69.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_62", TextBox68.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_63", TextBox67.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_64", TextBox66.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_65", TextBox65.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_66", TextBox64.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_67", TextBox63.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_68", TextBox62.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_69", TextBox61.Text)

        ' The seventies follow the same rule. For example, cyfra_78 gives 70+10-8 = 72 and reads
        ' TextBox72.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_70", TextBox80.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_71", TextBox79.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_72", TextBox78.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_73", TextBox77.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_74", TextBox76.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_75", TextBox75.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_76", TextBox74.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_77", TextBox73.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_78", TextBox72.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_79", TextBox71.Text)

        ' The eighties follow the same rule. For example, cyfra_86 gives 80+10-6 = 84 and reads
        ' TextBox84.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_80", TextBox90.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_81", TextBox89.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_82", TextBox88.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_83", TextBox87.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_84", TextBox86.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_85", TextBox85.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_86", TextBox84.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_87", TextBox83.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_88", TextBox82.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_89", TextBox81.Text)

        ' The last block ends the key range at cyfra_99, read from TextBox91, and starts at
        ' cyfra_90, read from TextBox100. That makes exactly one hundred keys, one for each box.
        ' Supporting more numbers would need both a new box and a new call placed in this
        ' sequence.
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_90", TextBox100.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_91", TextBox99.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_92", TextBox98.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_93", TextBox97.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_94", TextBox96.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_95", TextBox95.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_96", TextBox94.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_97", TextBox93.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_98", TextBox92.Text)
        Szybkosc_czytania_class.updatee_zapamietywanieLiczb("Cyfry_slowa", "cyfra_99", TextBox91.Text)


        ' The refresh is called only after all hundred saves. If it were moved before them,
        ' Zapamietywanie_liczb would reload while some keys still held their earlier values.
        Zapamietywanie_liczb.aktualizujSlow()

        ' Closing comes last, after the refresh. The text typed into the boxes lasts beyond this
        ' form only through the saves made above.
        Me.Close()
    End Sub
End Class
