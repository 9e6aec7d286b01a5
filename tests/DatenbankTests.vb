Imports Englisch_Vokabel_Lernprogramm.My
Imports Englisch_Vokabel_Lernprogramm.VokabellisteDataSetTableAdapters

''' <summary>Verbindung, Auswahl und Rückschreiben über den Platzhalter für SQL Server Express.</summary>
<Collection("Programm")>
Public Class DatenbankTests
    Inherits Programmtest

    ''' <summary>
    ''' A working database file gives an open connection, a green label and an enabled load button,
    ''' with no message.
    ''' </summary>
    <Fact>
    Public Sub Timer_Tick_verbindet_mit_der_Datenbankdatei()
        Neue_Datenbank()
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Assert.Equal(ConnectionState.Open, f.locConnection.State)
                      Assert.Equal(Color.Green, f.lblVerbindung.BackColor)
                      Assert.True(f.btnVokabeln_einlesen.Enabled)
                      Assert.Empty(Meldungen)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Timer_Tick_meldet_nach_den_Anwahlversuchen_den_Fehler()
        Neue_Datenbank()
        ' The database path points to a missing file, and two connection attempts are allowed.
        MySettings.Default.Datenbankpfad = "/tmp/evl-tests/fehlt/Vokabelliste.mdf"
        MySettings.Default.numVerbindungsversuche = 2
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      f.Show()
                      ' The timer is stopped so that only the manual ticks below count.
                      f.Timer.Enabled = False
                      ' The first failed attempt shows no message yet.
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Assert.Empty(Meldungen)
                      ' Der zweite Versuch folgt im dritten Tick.
                      For i As Integer = 1 To 3
                          Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Next
                      Assert.Equal(New String() {"Es konnte keine Verbindung zur Datenbank hergestellt werden."}, Meldungen)
                      ' After the last attempt fails, the manual connect menu item is enabled and
                      ' loading stays blocked.
                      Assert.True(f.tsmiVerbindung.Enabled)
                      Assert.False(f.btnVokabeln_einlesen.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Verbindung_von_Hand_über_das_Menü_und_die_Einstellungen()
        Dim Datei As String = Neue_Datenbank()
        ' The path first points to a file that does not exist, so the first tick fails.
        MySettings.Default.Datenbankpfad = Datei & ".fehlt"
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      f.Show()
                      f.Timer.Enabled = False
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Assert.True(f.tsmiVerbindung.Enabled)
                      ' With the path corrected, the menu item connects, turns the label green and
                      ' disables itself again.
                      MySettings.Default.Datenbankpfad = Datei
                      Klicken(f, "tsmiVerbindung_Click")
                      Assert.Equal(ConnectionState.Open, f.locConnection.State)
                      Assert.Equal(Color.Green, f.lblVerbindung.BackColor)
                      Assert.False(f.tsmiVerbindung.Enabled)

                      ' After closing the connection, Verbindung_getrennt puts the form back into
                      ' its disconnected state before the settings dialog is tried.
                      f.SQL_Verbindung_beenden()
                      f.Verbindung_getrennt()
                      Bei_Dialog(Of Einstellungen)(Sub(e)
                                                       e.rbAndere.Checked = True
                                                       e.txtDatenbankdatei.Text = Datei
                                                       Klicken(e, "btnVerbindung_Click")
                                                       ' A successful connect from the dialog disables its
                                                       ' own connect button; leaving with Cancel keeps the
                                                       ' connection open.
                                                       Assert.False(e.btnVerbindung.Enabled)
                                                       Klicken(e, "Cancel_Button_Click")
                                                   End Sub)
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                      Assert.Equal(ConnectionState.Open, f.locConnection.State)
                      Assert.True(f.btnVokabeln_einlesen.Enabled)
                      ' The single message comes from the first failed tick; neither later
                      ' connection attempt adds one.
                      Assert.Equal(New String() {"Es konnte keine Verbindung zur Datenbank hergestellt werden."}, Meldungen)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Ten rows are requested: the overdue compartment-3 word comes first, the compartment-1 word
    ''' asked today is skipped, and nine of the ten new words fill the rest.
    ''' </summary>
    <Fact>
    Public Sub Vokabel_IDs_einlesen_nimmt_fällige_Fächer_vor_Fach_0()
        Dim Datei As String = Neue_Datenbank()
        Dim Fällig As Integer = Wort(Datei, "house", "Haus", 3, Tage_her:=8)
        Dim Nicht_fällig As Integer = Wort(Datei, "tree", "Baum", 1, Tage_her:=0)
        For i As Integer = 1 To 10
            Wort(Datei, "word" & i, "Wort" & i, 0)
        Next
        MySettings.Default.numPaketgröße = 10
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      f.Vokabel_IDs_einlesen()
                      Assert.Equal(10, f.Vokabel_ID.Length)
                      Assert.Contains(Fällig, f.Vokabel_ID)
                      Assert.DoesNotContain(Nicht_fällig, f.Vokabel_ID)
                      ' A 0 would mean an unfilled slot, so the array must be full.
                      Assert.DoesNotContain(0, f.Vokabel_ID)
                  End Sub)
    End Sub

    ''' <summary>
    ''' The first array flags row 3, whose compartment stays 7 while its repetition count becomes 1;
    ''' the third array marks rows 1 and 3 as right.
    ''' </summary>
    <Fact>
    Public Sub Datenbank_aktuallisieren_schiebt_Fächer_vor_und_zurück()
        Dim Datei As String = Neue_Datenbank()
        Dim Gewusst As Integer = Wort(Datei, "house", "Haus", 2, Tage_her:=3)
        Dim Falsch As Integer = Wort(Datei, "tree", "Baum", 4, Tage_her:=30)
        Dim Wiederholt As Integer = Wort(Datei, "dog", "Hund", 7, Tage_her:=30)
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      f.Datenbank_aktuallisieren(New Boolean() {False, False, True, False, False, False, False, False, False, False},
                                                 New Integer() {Gewusst, Falsch, Wiederholt, 0, 0, 0, 0, 0, 0, 0},
                                                 New Boolean() {True, False, True, False, False, False, False, False, False, False})
                  End Sub)
        Assert.Empty(Meldungen)
        Dim Zeilen As List(Of Object()) = Sql(Datei, "SELECT Fach_En, Wdh_En, Datum_letzte_Abfrage_En, Fach_De FROM Vokabeln ORDER BY Vokabel_ID")
        ' A right answer moves the word from compartment 2 to 3 and stamps the current time, with
        ' the German compartment unchanged.
        Assert.Equal("3", Zeilen(0)(0))
        Assert.True(Math.Abs((CDate(Zeilen(0)(2)) - Date.Now).TotalMinutes) < 1)
        Assert.Equal("2", Zeilen(0)(3))
        ' A wrong answer sends the word from compartment 4 back to 0.
        Assert.Equal("0", Zeilen(1)(0))
        Assert.Equal("7", Zeilen(2)(0))
        ' The repetition count is compared as text so that the column's storage type does not
        ' matter.
        Assert.Equal("1", Zeilen(2)(1).ToString())
    End Sub

    ''' <summary>
    ''' The generated table adapters must insert, change and delete rows, and a fresh fill must show
    ''' every change.
    ''' </summary>
    <Fact>
    Public Sub Tabellenadapter_schreiben_Änderungen_zurück()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 2, Tage_her:=3)
        Dim Daten As New VokabellisteDataSet()
        Dim Vokabeln As New VokabelnTableAdapter()
        Dim Wortarten As New WortartTableAdapter()
        ' Fill returns the row count, and a new database holds six word types.
        Assert.Equal(6, Wortarten.Fill(Daten.Wortart))
        Daten.Wortart.AddWortartRow("Artikel")
        Daten.Wortart(0).Wortart = "Substantiv"
        ' One added row plus one changed row give two affected rows.
        Assert.Equal(2, Wortarten.Update(Daten.Wortart))
        Vokabeln.Fill(Daten.Vokabeln)
        Daten.Vokabeln(0).Deutsch = "Gebäude"
        ' The new word refers to the second word-type row.
        Daten.Vokabeln.AddVokabelnRow("tree", "Baum", Daten.Wortart(1), Nothing, "0", "0", Date.Now, Date.Now, "0", "0")
        ' The changed and the added word count as two.
        Assert.Equal(2, Vokabeln.Update(Daten.Vokabeln))
        Daten.Vokabeln(1).Delete()
        ' The row deleted here was committed by the previous update, so its delete counts as one.
        Assert.Equal(1, Vokabeln.Update(Daten.Vokabeln))

        Dim Neu As New VokabellisteDataSet()
        Wortarten.Fill(Neu.Wortart)
        Vokabeln.Fill(Neu.Vokabeln)
        ' The six original word types plus "Artikel" make seven, and the new type reads back last.
        Assert.Equal(7, Neu.Wortart.Count)
        Assert.Equal("Substantiv", Neu.Wortart(0).Wortart)
        Assert.Equal("Artikel", Neu.Wortart(6).Wortart)
        Assert.Equal(1, Neu.Vokabeln.Count)
        Assert.Equal("Gebäude", Neu.Vokabeln(0).Deutsch)
    End Sub
End Class
