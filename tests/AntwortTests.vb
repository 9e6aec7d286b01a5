Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>Die Antwortprüfung und die Farben der Wortarten, ohne Datenbank.</summary>
<Collection("Programm")>
Public Class AntwortTests
    Inherits Programmtest

    ''' <summary>
    ''' Eingabe_prüfen takes ten expected and ten typed strings, one per row, and colours each
    ''' English field.
    ''' </summary>
    <Fact>
    Public Sub Eingabe_prüfen_nimmt_jede_Bedeutung_ohne_Klammern_und_Leerzeichen()
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      ' Row 1 matches after trimming and dropping the "(irr.)" note, row 2 matches
                      ' the second "/" alternative, row 3 is wrong, row 4 is empty and stays
                      ' white, and row 5 keeps its "1)" while dropping "(money)".
                      Dim Vorgabe() As String = {"to go (irr.)", "run / race", "house", "", "1) bank (money)", "", "", "", "", ""}
                      Dim Eingabe() As String = {" to go ", "race", "home", "", "1) bank", "", "", "", "", ""}
                      f.Eingabe_prüfen(Vorgabe, Eingabe)
                      Assert.Equal(Color.Lime, f.txtEng1.BackColor)
                      Assert.Equal(Color.Lime, f.txtEng2.BackColor)
                      Assert.Equal(Color.Red, f.txtEng3.BackColor)
                      Assert.Equal(Color.White, f.txtEng4.BackColor)
                      ' Eine schließende Klammer vor der Anmerkung bleibt Teil der Bedeutung.
                      Assert.Equal(Color.Lime, f.txtEng5.BackColor)
                      ' Aufgedeckt wird die ganze Vorgabe; das Feld ist dann gesperrt.
                      Assert.Equal("run / race", f.txtEng2.Text)
                      ' The revealed field is locked against further typing.
                      Assert.True(f.txtEng2.ReadOnly)
                      ' The caller's array is not altered by stripping the notes.
                      Assert.Equal("to go (irr.)", Vorgabe(0))
                  End Sub)
    End Sub

    ''' <summary>
    ''' Mode 0 is set before a first and a second check on the German side.
    ''' </summary>
    <Fact>
    Public Sub Eingabe_prüfen_wertet_die_deutsche_Seite_und_den_zweiten_Versuch()
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      MySettings.Default.cmbFalsche_Vokabel = 0
                      f.cbDeutsch.Checked = True
                      ' Textfelder_anpassen must run after the checkbox changes so that the German
                      ' fields become the answer fields.
                      f.Textfelder_anpassen()
                      Dim Vorgabe() As String = {"gehen", "Haus", "", "", "", "", "", "", "", ""}
                      f.Eingabe_prüfen(Vorgabe, New String() {"gehen", "Hund", "", "", "", "", "", "", "", ""})
                      Assert.Equal(Color.Lime, f.txtDeu1.BackColor)
                      Assert.Equal(Color.Red, f.txtDeu2.BackColor)
                      ' A wrong row stays editable for the second try.
                      Assert.False(f.txtDeu2.ReadOnly)
                      ' Im zweiten Versuch bleibt die erste richtige Antwort richtig, danach ist alles gesperrt.
                      Feld_setzen(f, "zweiter_Versuch", True)
                      ' Row 1 is left empty in the second try, yet it stays right because it was
                      ' already correct in the first.
                      f.Eingabe_prüfen(Vorgabe, New String() {"", "Haus", "", "", "", "", "", "", "", ""})
                      Dim Richtig() As Boolean = CType(Feld(f, "Richtig"), Boolean())
                      Assert.True(Richtig(0))
                      Assert.True(Richtig(1))
                      ' Even the unused third row is locked after the second try.
                      Assert.True(f.txtDeu3.ReadOnly)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Farben_anpassen reads the form's word-type and repetition arrays and colours the word-type
    ''' and compartment fields.
    ''' </summary>
    <Fact>
    Public Sub Farben_anpassen_färbt_Wortarten_und_Wiederholungen()
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      Dim Wortart() As String = {"Nomen", "Verb", "Adverb", "", "", "", "", "", "", ""}
                      Feld_setzen(f, "Wortart", Wortart)
                      Feld_setzen(f, "Wiederholung", New Boolean() {True, False, False, False, False, False, False, False, False, False})
                      f.txtWortart1.Text = "Nomen"
                      f.txtWortart2.Text = "Verb"
                      f.txtWortart3.Text = "Adverb"
                      f.txtWortart4.Text = "nomen"
                      f.Farben_anpassen()
                      Assert.Equal(Color.OrangeRed, f.txtWortart1.BackColor)
                      Assert.Equal(Color.DodgerBlue, f.txtWortart2.BackColor)
                      Assert.Equal(Color.Gold, f.txtWortart3.BackColor)
                      ' Row 4 shows "nomen" but its word-type entry is empty, and it keeps the
                      ' default control colour.
                      Assert.Equal(SystemColors.Control, f.txtWortart4.BackColor)
                      ' A repetition row gets SandyBrown and an ordinary filled row gets
                      ' LimeGreen, while an empty row keeps the default.
                      Assert.Equal(Color.SandyBrown, f.txtFach1.BackColor)
                      Assert.Equal(Color.LimeGreen, f.txtFach2.BackColor)
                      Assert.Equal(SystemColors.Control, f.txtFach4.BackColor)
                  End Sub)
    End Sub
End Class
