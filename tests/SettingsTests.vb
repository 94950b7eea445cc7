Imports Main_program

''' <summary>
''' Settings (Ustawienia): window mode and the rhythm settings are written to data\ustawienia.cfg
''' and read back by Forma_podstawowa's Load at the next start. A class of its own, so that the
''' main window's first Load in this process is the first start.
''' </summary>
Public Class SettingsTests

    <Fact>
    Public Sub WindowModeAndRhythmAreReadBackAtTheNextStart()
        Dim plik As String = Path.Combine(Main_program.My.MyProject.Application.Info.DirectoryPath, "data", "ustawienia.cfg")
        Dim dawny As String() = If(File.Exists(plik), File.ReadAllLines(plik), Nothing)
        File.Delete(plik)
        Try
            ' A first start writes the file with the values it uses.
            Dim glowna As Forma_podstawowa = Main_program.My.MyProject.Forms.Forma_podstawowa
            glowna.Show()
            Assert.Equal({"True", "3", glowna.MaksymalnyOdstep.ToString}, File.ReadAllLines(plik))

            Dim ustawienia As New Ustawienia
            glowna.Controls.Add(ustawienia)
            ustawienia.NumericUpDown1.Value = 5
            ustawienia.TrackBar1.Value = 1500
            ustawienia.CheckBox1.Checked = True

            Dim nastepny As New Forma_podstawowa
            nastepny.Show()
            Assert.False(nastepny.formaOkienkowa)
            Assert.Equal(5, nastepny.DlugoscSekwencjiRytmu)
            Assert.Equal(1500, nastepny.MaksymalnyOdstep)
        Finally
            If dawny Is Nothing Then File.Delete(plik) Else File.WriteAllLines(plik, dawny)
        End Try
    End Sub
End Class
