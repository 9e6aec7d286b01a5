Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>Vokabelliste, Neue Vokabeln einkopieren und Wortarten.</summary>
<Collection("Programm")>
Public Class VokabellisteTests
    Inherits Programmtest

    ''' <summary>
    ''' Opens the list through the main window's menu handler and returns the default Vokabelliste
    ''' instance of MyProject.Forms. The tests then read its grid and data set directly.
    ''' </summary>
    Private Shared Function Geöffnete_Liste(ByVal f As Form1) As Vokabelliste
        Klicken(f, "VokabellisteBearbeitenToolStripMenuItem_Click")
        Return MyProject.Forms.Vokabelliste
    End Function

    <Fact>
    Public Sub Vokabelliste_zeigt_nimmt_getippte_Wörter_auf_ändert_löscht_und_speichert()
        ' Two words are seeded: house in Fach 2, asked three days ago so its date cells hold a
        ' value, and tree in Fach 0 with NULL dates. Grid row 0 is house, row 1 is tree and row 2
        ' is the empty row for a new word.
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 2, Tage_her:=3)
        Wort(Datei, "tree", "Baum", 0)
        Dim l As Vokabelliste = Nothing
        Ausführen(Sub()
                      l = Geöffnete_Liste(Verbundenes_Hauptfenster())
                      Assert.True(l.Visible)
                      Dim Zeile As DataGridViewRow = l.dgvVokabeln.Rows(0)
                      Assert.Equal("Nomen", Zeile.Cells(0).FormattedValue)
                      Assert.Equal("house", Zeile.Cells(1).Value)
                      ' Fach and Wdh are compared as strings ("2", "0") because Wort writes them
                      ' as quoted text, and they read back as text from the file as well.
                      Assert.Equal("2", Zeile.Cells(4).Value)
                      Assert.IsType(Of Date)(Zeile.Cells(6).Value)
                      Assert.Equal("0", Zeile.Cells(8).Value)
                      Assert.True(l.gespeichert)
                      ' Ein Klick in die Wortart der leeren letzten Zeile.
                      l.dgvVokabeln.Focus()
                      l.dgvVokabeln.CurrentCell = l.dgvVokabeln.Rows(2).Cells(0)
                  End Sub)
        ' Zwei Wörter hintereinander, mit Tab und Enter. Beim ersten wählt ein Buchstabe die Wortart,
        ' die erste der Liste; beim zweiten ein Klick in die Zelle und auf "Verb" in ihrer Liste.
        Tippen("n" & vbTab & "sun" & vbTab & "sonne" & vbTab & "stern" & vbCr)
        ' Home moves back to the Wortart cell of the new row, so the combo box edited next belongs
        ' to the second word. SelectedIndex 1 is Verb, which is saved as Wortart_ID 2.
        Drücken(Keys.Home)
        Ausführen(Sub()
                      l.dgvVokabeln.BeginEdit(True)
                      CType(l.dgvVokabeln.EditingControl, ComboBox).SelectedIndex = 1
                  End Sub)
        Tippen(vbTab & "go" & vbTab & "gehen" & vbCr)
        Ausführen(Sub()
                      ' Row 2 still showing Nomen confirms that the single letter "n" picked the
                      ' first Wortart for sun.
                      Assert.Equal("Nomen", l.dgvVokabeln.Rows(2).Cells(0).FormattedValue)
                      Assert.False(l.gespeichert)
                      l.dgvVokabeln.Rows(0).Cells(2).Value = "Gebäude"
                      ' Index 1 of the data set table is tree, the second seeded row. Deleting it
                      ' there instead of in the grid must still remove it from the file on save.
                      l.VokabellisteDataSet.Vokabeln(1).Delete()
                      Klicken(l, "btnSpeichern_Click")
                      Assert.True(l.gespeichert)
                      Assert.Empty(Meldungen)
                  End Sub)
        ' House keeps Fach 2 with its German changed and tree is gone. Both typed words start with
        ' Fach "0" and Wdh "0", and sun carries "stern" as Hinweis because it was typed into the
        ' fourth column.
        Dim Zeilen As List(Of Object()) = Sql(Datei, "SELECT Englisch, Deutsch, Wortart_ID, Hinweis, Fach_En, Fach_De, Wdh_En FROM Vokabeln ORDER BY Vokabel_ID")
        Assert.Equal(3, Zeilen.Count)
        Assert.Equal(New Object() {"house", "Gebäude", 1, DBNull.Value, "2", "2", "0"}, Zeilen(0))
        Assert.Equal(New Object() {"sun", "sonne", 1, "stern", "0", "0", "0"}, Zeilen(1))
        Assert.Equal(New Object() {"go", "gehen", 2, DBNull.Value, "0", "0", "0"}, Zeilen(2))
    End Sub

    <Fact>
    Public Sub Vokabelliste_fragt_beim_Schließen_und_öffnet_nur_verbunden_ohne_Abfrage()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 0)
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      f.Show()
                      ' The timer is stopped and the path points to a missing file, so only the
                      ' manual Timer_Tick runs and it cannot connect. Its messages are cleared so
                      ' that Meldungen(0) is the one about the missing connection.
                      f.Timer.Enabled = False
                      MySettings.Default.Datenbankpfad = Datei & ".fehlt"
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Meldungen.Clear()
                      Klicken(f, "tsmiVokabelliste_Click")
                      Assert.Equal(New String() {"Stellen Sie zuerst eine Verbindung zu einer Vokabelliste her."}, Meldungen)

                      MySettings.Default.Datenbankpfad = Datei
                      ' With the path restored, connecting and reading the words starts a query.
                      ' Opening the list during it must be refused with message 1 and leave the
                      ' list hidden until the query is cancelled.
                      Klicken(f, "tsmiVerbindung_Click")
                      Klicken(f, "btnVokabeln_einlesen_Click")
                      Klicken(f, "tsmiVokabelliste_Click")
                      Assert.Equal("Sie können während einer Abfrage die Vokabelliste nicht ändern!", Meldungen(1))
                      Assert.False(MyProject.Forms.Vokabelliste.Visible)
                      Klicken(f, "btnAbfrage_abbrechen_Click")

                      Dim l As Vokabelliste = Geöffnete_Liste(f)
                      l.dgvVokabeln.Rows(0).Cells(1).Value = "home"
                      ' The close prompt is answered Cancel first, so the list stays open with the
                      ' edit. The second answer, No, closes it without saving, and that second
                      ' prompt is Meldungen(3), after the first one at index 2.
                      Meldung_beantworten(DialogResult.Cancel)
                      l.Close()
                      Assert.True(l.Visible)
                      Meldung_beantworten(DialogResult.No)
                      l.Close()
                      Assert.Equal("Änderungen speichern?", Meldungen(3))
                      Assert.False(l.Visible)
                  End Sub)
        ' The file still holds house, which shows the No answer discarded the change to home.
        Assert.Equal("house", Sql(Datei, "SELECT Englisch FROM Vokabeln")(0)(0))
    End Sub

    <Fact>
    Public Sub Einkopieren_teilt_Zeilen_und_Spalten_und_übernimmt_sie()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "tree", "Baum", 2, Tage_her:=1)
        Ausführen(Sub()
                      Dim l As Vokabelliste = Geöffnete_Liste(Verbundenes_Hauptfenster())
                      Bei_Dialog(Of NeueVokabelnEinkopieren)(
                          Sub(d)
                              ' Index 1, drei Spalten: Wortart, Englisch, Deutsch.
                              d.numColumn.Value = 3
                              d.numIndex.Value = 1
                              ' Six lines form two words of three cells each, and the trailing
                              ' blank lines add no row. RowCount 3 is therefore two words plus the
                              ' grid's new-row line, and the slash in "gehen / laufen" does not
                              ' split the cell.
                              Clipboard.SetText("Verb" & vbCrLf & "go" & vbCrLf & "gehen / laufen" & vbCrLf & "Nomen" & vbCrLf & "house" & vbCrLf & "Haus" & vbCrLf & vbCrLf)
                              Klicken(d, "btnEinfügen_Click")
                              Assert.Equal(3, d.dgvNew_Vokabeln.RowCount)
                              ' The Wortart cell holds the ID (2 for Verb, 1 for Nomen), and only
                              ' its formatted value shows the name.
                              Assert.Equal(2, d.dgvNew_Vokabeln.Rows(0).Cells(0).Value)
                              Assert.Equal("Verb", d.dgvNew_Vokabeln.Rows(0).Cells(0).FormattedValue)
                              Assert.Equal("gehen / laufen", d.dgvNew_Vokabeln.Rows(0).Cells(2).Value)
                              Assert.Equal(1, d.dgvNew_Vokabeln.Rows(1).Cells(0).Value)
                              Klicken(d, "OK_Button_Click")
                          End Sub)
                      Klicken(l, "btnEinkopieren_Click")
                      ' Die Zeilen des Gitters zeigen die Vokabeln, danach die leere Zeile für ein neues Wort.
                      Assert.Equal(4, l.dgvVokabeln.RowCount)
                      Assert.Equal(4, l.VokabellisteDataSet.Vokabeln.Count)
                      Assert.Equal("house", l.dgvVokabeln.Rows(2).Cells(1).Value)
                      Assert.Equal(DBNull.Value, l.dgvVokabeln.Rows(3).Cells(1).Value)
                      Assert.False(l.gespeichert)
                      Klicken(l, "btnSpeichern_Click")
                      Assert.Empty(Meldungen)
                  End Sub)
        Dim Zeilen As List(Of Object()) = Sql(Datei, "SELECT Wortart_ID, Englisch, Deutsch, Fach_En, Wdh_De FROM Vokabeln ORDER BY Vokabel_ID")
        Assert.Equal(3, Zeilen.Count)
        ' Copied words start at Fach "0" and Wdh "0", like typed ones.
        Assert.Equal(New Object() {2, "go", "gehen / laufen", "0", "0"}, Zeilen(1))
        Assert.Equal(New Object() {1, "house", "Haus", "0", "0"}, Zeilen(2))
    End Sub

    <Fact>
    Public Sub Einkopieren_markiert_leere_und_zu_lange_Zellen()
        Neue_Datenbank()
        Ausführen(Sub()
                      Dim l As Vokabelliste = Geöffnete_Liste(Verbundenes_Hauptfenster())
                      Bei_Dialog(Of NeueVokabelnEinkopieren)(
                          Sub(d)
                              ' Index 2, zwei Spalten: Englisch, Deutsch; die Wortart bleibt leer.
                              Clipboard.SetText("go" & vbLf & New String("x"c, 51))
                              Klicken(d, "btnEinfügen_Click")
                              Assert.Equal("go", d.dgvNew_Vokabeln.Rows(0).Cells(1).Value)
                              Klicken(d, "OK_Button_Click")
                              ' OK does not close the dialog while any cell shows an error: the
                              ' missing Wortart and the overlong German both get error texts.
                              ' Closing afterwards asks a question, which is answered No.
                              Assert.Equal("Die Zelle darf nicht leer sein!", d.dgvNew_Vokabeln.Rows(0).Cells(0).ErrorText)
                              Assert.Equal("Die Zelle darf maximal 50 Zeichen enthalten!", d.dgvNew_Vokabeln.Rows(0).Cells(2).ErrorText)
                              Assert.True(d.Visible)
                              Meldung_beantworten(DialogResult.No)
                              d.Close()
                          End Sub)
                      Klicken(l, "btnEinkopieren_Click")
                      ' Because the dialog ended with errors, einkopieren reports them and adds
                      ' nothing, so the data set keeps only its empty row.
                      Assert.Equal("Bitte verbessern Sie zuerst die Textfelder bei denen ein Fehler angezeigt wird.", Meldungen(0))
                      ' Nur die leere Zeile für ein neues Wort.
                      Assert.Equal(1, l.VokabellisteDataSet.Vokabeln.Count)
                      Assert.True(l.VokabellisteDataSet.Vokabeln(0).IsEnglischNull)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Wortarten_legt_eine_getippte_Wortart_an()
        Dim Datei As String = Neue_Datenbank()
        Dim f As Form1 = Nothing
        Ausführen(Sub() f = Verbundenes_Hauptfenster())
        ' The Wortarten click is started with Beginnen rather than inside Ausführen, and the
        ' window it opens is driven by the blocks that follow.
        Beginnen(Sub() Klicken(f, "tsmiWortarten_Click"))
        Ausführen(Sub()
                      Dim w As Wortarten = MyProject.Forms.Wortarten
                      Assert.Equal("Nomen", w.dgvWortart.Rows(0).Cells(0).Value.ToString().Trim())
                      ' Ein Klick in die leere letzte Zeile.
                      w.dgvWortart.Focus()
                      w.dgvWortart.CurrentCell = w.dgvWortart.Rows(w.dgvWortart.RowCount - 1).Cells(0)
                  End Sub)
        Tippen("artikel" & vbCr)
        Ausführen(Sub()
                      ' Yes is set before OK, so the warning that entries cannot be deleted later
                      ' is accepted and the new Wortart is saved. The warning is checked
                      ' afterwards as Meldungen(0).
                      Meldung_beantworten(DialogResult.Yes)
                      Klicken(MyProject.Forms.Wortarten, "OK_Button_Click")
                  End Sub)
        Ausführen(Sub()
                      Assert.StartsWith("Einträge in dieser Liste können nicht mehr nachträglich gelöscht werden!", Meldungen(0))
                      Dim l As Vokabelliste = Geöffnete_Liste(f)
                      ' The typed entry is the seventh Wortart: index 6 in the data set and
                      ' Wortart_ID 7 in the file. Exactly one row has an ID above 6, so it was not
                      ' saved twice.
                      Assert.Equal("artikel", l.VokabellisteDataSet.Wortart(6).Wortart)
                  End Sub)
        Assert.Equal("artikel", Sql(Datei, "SELECT Wortart FROM Wortart WHERE Wortart_ID = 7")(0)(0))
        ' SQLite returns count(*) as a Long, hence the comparison with 1L.
        Assert.Equal(1L, Sql(Datei, "SELECT count(*) FROM Wortart WHERE Wortart_ID > 6")(0)(0))
    End Sub
End Class
