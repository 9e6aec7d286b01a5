Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>Die Abfrage in beiden Richtungen, mit zweitem Versuch und Abbruch.</summary>
<Collection("Programm")>
Public Class AbfrageTests
    Inherits Programmtest

    ''' <summary>
    ''' Twelve new words in compartment 0 give two packets, ten and then two, as the filled tenth
    ''' field and the empty third field of the second packet show; one wrong answer in the first
    ''' packet must end up in compartment 0, and the other eleven in compartment 1.
    ''' </summary>
    <Fact>
    Public Sub Englische_Seite_fragt_in_Paketen_ab_und_schreibt_zurück()
        Dim Datei As String = Neue_Datenbank()
        Dim Deutsch_nach_Englisch As New Dictionary(Of String, String)
        For i As Integer = 1 To 12
            Wort(Datei, "word" & i, "Wort" & i, 0)
            ' The reverse map lets the helper type the right English word for whatever German word
            ' each row shows, since the packet order is not fixed.
            Deutsch_nach_Englisch("Wort" & i) = "word" & i
        Next
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      ' While a query is running, the load button reads "weiter" and leads to the
                      ' next packet.
                      Assert.Equal("weiter", f.btnVokabeln_einlesen.Text)
                      Assert.StartsWith("Wort", f.txtDeu10.Text)
                      ' On the English side the English fields start empty, because they are what
                      ' the user types.
                      Assert.Equal("", f.txtEng1.Text)
                      ' The first row's German word is passed as an extra argument, and after the
                      ' check only that row is red while the second row is green.
                      Antworten_eintragen(f, Deutsch_nach_Englisch, f.txtDeu1.Text)
                      Klicken(f, "btnEingabe_prüfen_Click")
                      Assert.Equal(Color.Red, f.txtEng1.BackColor)
                      Assert.Equal(Color.Lime, f.txtEng2.BackColor)
                      ' Once a packet is checked, the load button is enabled again so the next
                      ' packet can be fetched.
                      Assert.True(f.btnVokabeln_einlesen.Enabled)

                      Klicken(f, "btnVokabeln_einlesen_Click")
                      ' The second packet holds only the remaining two words, so the third row
                      ' stays empty.
                      Assert.Equal("", f.txtDeu3.Text)
                      Antworten_eintragen(f, Deutsch_nach_Englisch)
                      Klicken(f, "btnEingabe_prüfen_Click")
                      ' The end message appears exactly once, after the last packet, and the
                      ' button returns to its idle caption.
                      Assert.Equal(New String() {"Alle Vokabeln abgefragt."}, Meldungen)
                      Assert.Equal("Vokabeln einlesen", f.btnVokabeln_einlesen.Text)
                      ' Das falsch beantwortete Wort bleibt im Fach 0 und ist gleich wieder fällig.
                      Assert.False(CBool(Feld(f, "keine_Vok_En")))
                      Assert.True(CDate(Feld(f, "nächstes_Abfragedatum_En")) <= Date.Now)
                  End Sub)
        ' Only rows with an English query date are grouped, so every counted word was actually
        ' asked; the compartment comes back as text, and the count as a Long.
        Dim Fächer As List(Of Object()) = Sql(Datei, "SELECT Fach_En, count(*) FROM Vokabeln WHERE Datum_letzte_Abfrage_En IS NOT NULL GROUP BY Fach_En ORDER BY Fach_En")
        Assert.Equal("0", Fächer(0)(0))
        Assert.Equal(1L, Fächer(0)(1))
        Assert.Equal("1", Fächer(1)(0))
        Assert.Equal(11L, Fächer(1)(1))
        ' Nothing on the German side may change when English is asked.
        Assert.Equal(0L, Sql(Datei, "SELECT count(*) FROM Vokabeln WHERE Fach_De <> '0' OR Datum_letzte_Abfrage_De IS NOT NULL")(0)(0))
    End Sub

    ''' <summary>
    ''' The German direction fills and locks the opposite columns; the word whose repetition count
    ''' is not a number must not be included in the packet.
    ''' </summary>
    <Fact>
    Public Sub Deutsche_Seite_fragt_Deutsch_ab_und_schreibt_die_deutschen_Spalten()
        Dim Datei As String = Neue_Datenbank()
        ' The stored German meaning has two alternatives split by "/", and answering only "laufen"
        ' must count as right.
        Wort(Datei, "to go (irr.)", "gehen / laufen", 0)
        Wort(Datei, "house", "Haus", 0)
        ' Eine Wiederholungszahl, die keine Zahl ist (von Hand in der Vokabelliste), trifft keine Runde.
        Sql(Datei, "UPDATE Vokabeln SET Wdh_De = 'x' WHERE Vokabel_ID = " & Wort(Datei, "tree", "Baum", 7, Tage_her:=1))
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      ' The checkbox must be set before loading, because it chooses which side the
                      ' packet asks for.
                      f.cbDeutsch.Checked = True
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      ' In German mode the German field is empty and editable, while the English
                      ' field is read-only.
                      Assert.Equal("", f.txtDeu1.Text)
                      Assert.False(f.txtDeu1.ReadOnly)
                      Assert.True(f.txtEng1.ReadOnly)
                      ' The third row is locked because the packet holds only the two
                      ' compartment-0 words.
                      Assert.True(f.txtDeu3.ReadOnly)
                      ' The answers are keyed by the English word, because that is what the rows
                      ' show in this direction.
                      Antworten_eintragen(f, New Dictionary(Of String, String) From {{"to go (irr.)", "laufen"}, {"house", "Haus"}})
                      Klicken(f, "btnEingabe_prüfen_Click")
                      Assert.Equal(Color.Lime, f.txtDeu1.BackColor)
                      Assert.Equal(Color.Lime, f.txtDeu2.BackColor)
                  End Sub)
        Assert.Equal(New String() {"Alle Vokabeln abgefragt."}, Meldungen)
        ' Both words move to German compartment 1, while the English compartment and date stay
        ' untouched.
        Assert.Equal(2L, Sql(Datei, "SELECT count(*) FROM Vokabeln WHERE Fach_De = '1' AND Fach_En = '0' AND Datum_letzte_Abfrage_En IS NULL")(0)(0))
    End Sub

    ''' <summary>
    ''' The same wrong-then-right sequence runs under both settings, and only the final compartment
    ''' differs.
    ''' </summary>
    <Fact>
    Public Sub Zweiter_Versuch_wertet_je_nach_Einstellung_den_ersten_oder_zweiten()
        For Each Modus As Byte In New Byte() {0, 1}
            ' Each round starts from a clean state with its own database, so the first mode cannot
            ' leak into the second.
            Aufräumen()
            Dim Datei As String = Neue_Datenbank()
            ' A word in compartment 2 last asked five days ago is due, so it forms a one-word
            ' packet.
            Wort(Datei, "house", "Haus", 2, Tage_her:=5)
            MySettings.Default.cmbFalsche_Vokabel = Modus
            Ausführen(Sub()
                          Dim f As Form1 = Verbundenes_Hauptfenster()
                          Klicken(f, "btnVokabeln_einlesen_Click")
                          f.txtEng1.Text = "home"
                          Klicken(f, "btnEingabe_prüfen_Click")
                          ' After a wrong first answer, the field stays editable and loading is
                          ' blocked until the second try is checked.
                          Assert.False(f.txtEng1.ReadOnly)
                          Assert.False(f.btnVokabeln_einlesen.Enabled)
                          f.txtEng1.Text = "house"
                          Klicken(f, "btnEingabe_prüfen_Click")
                          ' After the second check the row is locked, and the single-word query
                          ' ends.
                          Assert.True(f.txtEng1.ReadOnly)
                          Assert.Equal(New String() {"Alle Vokabeln abgefragt."}, Meldungen)
                      End Sub)
            ' Modus 0 wertet den ersten Versuch (falsch: Fach 0), Modus 1 den zweiten (richtig: Fach 3).
            Assert.Equal(If(Modus = 0, "0", "3"), Sql(Datei, "SELECT Fach_En FROM Vokabeln")(0)(0))
        Next
    End Sub

    ''' <summary>
    ''' With second-try scoring enabled, a packet that is right the first time is still written
    ''' back, and the finished query unlocks the menus.
    ''' </summary>
    <Fact>
    Public Sub Neuer_Versuch_mit_Wertung_speichert_ein_ganz_richtiges_Paket_und_das_Ende_gibt_Einstellungen_und_Liste_frei()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 0)
        ' Fach 7: nur noch Wiederholung.
        Wort(Datei, "tree", "Baum", 7, Tage_her:=1, Wdh:=2)
        ' Mode 1 scores the second try, but no second try is needed here.
        MySettings.Default.cmbFalsche_Vokabel = 1
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      Antworten_eintragen(f, New Dictionary(Of String, String) From {{"Haus", "house"}, {"Baum", "tree"}})
                      Klicken(f, "btnEingabe_prüfen_Click")
                      Assert.Equal(New String() {"Alle Vokabeln abgefragt."}, Meldungen)
                      ' Die Abfrage ist vorbei: Einstellungen und Vokabelliste öffnen sich.
                      Assert.False(f.btnAbfrage_abbrechen.Enabled)
                      ' The Cancel handler is set up before the menu click that opens the settings
                      ' dialog.
                      Bei_Dialog(Of Einstellungen)(Sub(e) Klicken(e, "Cancel_Button_Click"))
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                      Klicken(f, "VokabellisteBearbeitenToolStripMenuItem_Click")
                      Assert.True(MyProject.Forms.Vokabelliste.Visible)
                      ' Opening the settings and the word list adds no message beyond the end
                      ' message.
                      Assert.Equal(1, Meldungen.Count)
                  End Sub)
        ' The new word moves from compartment 0 to 1.
        Assert.Equal("1", Sql(Datei, "SELECT Fach_En FROM Vokabeln WHERE Englisch = 'house' AND Datum_letzte_Abfrage_En IS NOT NULL")(0)(0))
        ' A word in compartment 7 does not move; its repetition count goes from 2 to 3.
        Assert.Equal("3", Sql(Datei, "SELECT Wdh_En FROM Vokabeln WHERE Englisch = 'tree'")(0)(0))
    End Sub

    ''' <summary>
    ''' Closing the window or using the exit menu during a query asks through a dialog; Cancel keeps
    ''' the query, and OK aborts it and hides the window.
    ''' </summary>
    <Fact>
    Public Sub Abfrage_abbrechen_leert_die_Felder_und_fragt_beim_Schließen_nach()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 0)
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      ' Schließen während der Abfrage: Abbrechen im Dialog behält die Abfrage.
                      Bei_Dialog(Of Abfrage_abbrechen)(Sub(d) d.Cancel_Button.PerformClick())
                      f.Close()
                      Assert.True(f.Visible)
                      Assert.Equal("weiter", f.btnVokabeln_einlesen.Text)
                      Assert.Equal("Haus", f.txtDeu1.Text)
                      Bei_Dialog(Of Abfrage_abbrechen)(Sub(d) d.Cancel_Button.PerformClick())
                      Klicken(f, "BeendenToolStripMenuItem_Click")
                      Assert.Equal("weiter", f.btnVokabeln_einlesen.Text)

                      ' The abort button resets the captions and fields, and disables both query
                      ' buttons.
                      Klicken(f, "btnAbfrage_abbrechen_Click")
                      Assert.Equal("Vokabeln einlesen", f.btnVokabeln_einlesen.Text)
                      Assert.Equal("", f.txtDeu1.Text)
                      Assert.False(f.btnAbfrage_abbrechen.Enabled)
                      Assert.False(f.btnEingabe_prüfen.Enabled)

                      ' Mit OK im Dialog wird die Abfrage abgebrochen und das Fenster verborgen.
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      Bei_Dialog(Of Abfrage_abbrechen)(Sub(d) d.OK_Button.PerformClick())
                      f.Close()
                      Assert.False(f.Visible)
                      Assert.Equal("Vokabeln einlesen", f.btnVokabeln_einlesen.Text)
                  End Sub)
        ' No answer was ever checked, so the word stays in compartment 0 with no English query
        ' date.
        Assert.Equal("0", Sql(Datei, "SELECT Fach_En FROM Vokabeln")(0)(0))
        Assert.True(Sql(Datei, "SELECT Datum_letzte_Abfrage_En FROM Vokabeln")(0)(0) Is DBNull.Value)
    End Sub
End Class
