' Runs the vocabulary quiz cycle of the main form against a SQL Server table of words, each with a
' box number and a last-query date per direction (En and De). Vokabel_IDs_einlesen picks and
' shuffles a package of word IDs, Datensätze_Abfrage_empfangen loads up to ten of them into shared
' arrays, Vokabeln_ausgeben and inaktive_Zeilen_deaktivieren show them, and
' Datenbank_aktuallisieren writes the answers back as box and date changes.
' nächstes_Abfragedatum_bestimmen then turns those dates into the next due time, which
' BallonTipText announces from the tray icon. All database work shares one command and connection,
' and Abfrage_Zeit must be refreshed before due dates are read.
Imports System.Data.SqlClient
Imports System
Imports Microsoft.VisualBasic

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region " Prozeduren "

#Region " Datenbank abfragen "
#Region " Vokabel IDs einlesen "
    ''' <summary>
    ''' Builds the package of word IDs for one quiz run: sizes the ID arrays, lets
    ''' ID_nach_Priorität_wählen fill them, then shuffles the filled entries into random order
    ''' together with their repeat flags.
    ''' </summary>
    Public Sub Vokabel_IDs_einlesen()
        ReDim Vokabel_ID(My.Settings.numPaketgröße - 1) 'Anzahl der zur Verfügung stehender Felder anpassen
        ReDim Vokabel_ID_Kopie(My.Settings.numPaketgröße - 1) 'Anzahl der zur Verfügung stehender Felder anpassen
        ReDim Wiederholung_ID(My.Settings.numPaketgröße - 1)
        ReDim Wiederholung_ID_Kopie(My.Settings.numPaketgröße - 1)
        Array.Clear(Vokabel_ID, 0, Vokabel_ID.Length) 'Füllt ein Array mit Nullen
        Array.Clear(Wiederholung_ID, 0, Vokabel_ID.Length) 'Füllt ein Array mit Nullen
        locCommand.Connection = locConnection

        Call Abfrage_Zeit_berechnen()

        Try
            ' counter and IDCounter start at zero; after ID_nach_Priorität_wählen the shuffle
            ' below runs once per unit in IDCounter, so its value after the call sets how many
            ' entries get shuffled.
            counter = 0  'Counter
            IDCounter = 0
            locCommand.CommandText = "SELECT Count(*) From Vokabeln" 'Anzahl der Datensätze in Tabelle auslesen
            Vokabel_Anz = CInt(locCommand.ExecuteScalar)
            ' With no more rows than the package size, all four arrays shrink to the row count,
            ' e.g. package 20 and 12 rows gives length 12; with 0 rows ReDim to -1 yields empty
            ' arrays.
            If Vokabel_Anz <= Vokabel_ID.Length Then 'Wenn nicht mehr Vokabeln als die Paketgröße in der Tabelle vorhanden sind
                ReDim Vokabel_ID(Vokabel_Anz - 1)
                ReDim Vokabel_ID_Kopie(Vokabel_Anz - 1)
                ReDim Wiederholung_ID(Vokabel_Anz - 1)
                ReDim Wiederholung_ID_Kopie(Vokabel_Anz - 1)
                ID_nach_Priorität_wählen() 'alle Datensätze auslesen
            Else
                ID_nach_Priorität_wählen() 'Datensätze in Paketgröße auslesen
            End If
        Catch Ex As Exception
            MessageBox.Show("Fehler beim Zugriff auf die Datenbank." & Chr(10) & _
                            "Programm wird beendet.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)

            NotifyIcon.Visible = False
            Application.Exit()
        End Try

        ' The bar gets five steps beyond the word count, and its tooltip starts as "0/" plus that
        ' count.
        pgbFortschritt.Maximum = IDCounter + 5 'Fortschrittbalken bereitstellen
        pgbFortschritt.Value = 0
        pgbFortschritt.ToolTipText = "0/" & IDCounter


        ' The copies are the pool the shuffle draws from, so the originals can be overwritten in
        ' draw order while still unread entries stay in the copies.
        Array.Copy(Vokabel_ID, Vokabel_ID_Kopie, Vokabel_ID.Length) 'Vokabel_IDs in Kopie speichern
        Array.Copy(Wiederholung_ID, Wiederholung_ID_Kopie, Wiederholung_ID.Length) 'Wiederholung in Kopie speichern

        counter = 0 'Counter
        ' Each pass draws one random entry from the copies, writes it to the next output slot and
        ' removes it from the pool, e.g. pool 7,3,9 with a draw of index 1 gives output 3 and pool
        ' 7,9.
        Do Until IDCounter = 0 'solange auslesen bis alle in Vokabel_ID im Array abgespeicherten ID's ausgelesen sind.
            IDCounter -= 1 'immer eine ID-Werte-Paar aus dem Array auslesen)
            ' Before the draw IDCounter equals the remaining count minus one, and Rnd lies in
            ' [0,1), so the product is below that and CByte rounds it to 0 up to remaining minus
            ' one, a valid pool index; zufall is a Byte, so it holds at most 255.
            Randomize() 'RndZufahlsgenerator starten
            'Eine Pseudo Zufallszahl aus dem Reservoir der ID's generien
            zufall = CByte(IDCounter * Rnd())
            'Die Zufallszahl wird benötigt um die IDs in ein Array NICHT der Reihenfolge nach hineinzuschreiben
            Vokabel_ID(counter) = Vokabel_ID_Kopie(zufall)
            'Set Wiederholung ID
            Wiederholung_ID(counter) = Wiederholung_ID_Kopie(zufall)
            ' borg die Kopie nach unten
            Do Until zufall + 1 >= Vokabel_ID_Kopie.Length
                ' Every entry above the drawn index moves down one place in both copies, keeping
                ' IDs and repeat flags paired; zufall ends on the last index.
                Vokabel_ID_Kopie(zufall) = Vokabel_ID_Kopie(zufall + 1)
                Wiederholung_ID_Kopie(zufall) = Wiederholung_ID_Kopie(zufall + 1)
                zufall += 1
            Loop
            'reduziere die kopie
            If zufall <> 0 Then
                ' Cuts the now duplicated last entry; a pool of length 1 ends with zufall 0 and is
                ' not shrunk.
                ReDim Preserve Vokabel_ID_Kopie(zufall - 1)
                ReDim Preserve Wiederholung_ID_Kopie(zufall - 1)
            End If
            ' Drawn entries fill Vokabel_ID and Wiederholung_ID from index 0 upward.
            counter += 1
        Loop

    End Sub
#End Region
#End Region

    ''' <summary>
    ''' Trägt die Stichtage der Fächer 1 bis 6 in Abfrage_Zeit ein.
    ''' </summary>
    Private Sub Abfrage_Zeit_berechnen()
        ' Die nächsten Abfragedaten in das Array "Abfrage_Zeit" eintragen
        Dim Zeiger As Integer
        For Zeiger = 0 To 5
            Abfrage_Zeit(Zeiger) = Date.Now 'aktuelle Uhrzeit als Startwert eintragen
            Select Case Zeiger 'Abstand und Einheit aus Einstellungen holen
                Case 0
                    Abstand = My.Settings.Abstand01
                    Einheit_Abstand = My.Settings.cmb01
                Case 1
                    Abstand = My.Settings.Abstand12
                    Einheit_Abstand = My.Settings.cmb12
                Case 2
                    Abstand = My.Settings.Abstand23
                    Einheit_Abstand = My.Settings.cmb23
                Case 3
                    Abstand = My.Settings.Abstand34
                    Einheit_Abstand = My.Settings.cmb34
                Case 4
                    Abstand = My.Settings.Abstand45
                    Einheit_Abstand = My.Settings.cmb45
                Case 5
                    Abstand = My.Settings.Abstand56
                    Einheit_Abstand = My.Settings.cmb56
            End Select
            ' Unit code 0 is minutes, 1 hours, 2 days and 3 months; any other code leaves the date
            ' at now, e.g. Abstand 3 in unit 1 gives now minus three hours.
            Select Case Einheit_Abstand 'Abstand vom Startwert abziehen
                Case 0
                    Abfrage_Zeit(Zeiger) = Abfrage_Zeit(Zeiger).AddMinutes(-Abstand)
                Case 1
                    Abfrage_Zeit(Zeiger) = Abfrage_Zeit(Zeiger).AddHours(-Abstand)
                Case 2
                    Abfrage_Zeit(Zeiger) = Abfrage_Zeit(Zeiger).AddDays(-Abstand)
                Case 3
                    ' A month counts as 30.4 days and the product is rounded to whole days, e.g.
                    ' Abstand 2 gives 60.8, so 61 days back.
                    Abfrage_Zeit(Zeiger) = Abfrage_Zeit(Zeiger).AddDays(-Convert.ToInt16(Abstand * 30.4)) 'Abstand * 30.4 = Abstand in Tage umrechen
            End Select
        Next
    End Sub

    ''' <summary>
    ''' Bestimmt je Richtung den nächsten Abfragetermin. Ein Wort im Fach n (1 bis 6) ist fällig, sobald
    ''' Datum_letzte_Abfrage plus der Abstand des Fachs vergangen ist, ein Wort im Fach 0 sofort. Ohne
    ''' Wort in den Fächern 0 bis 6 gibt es keinen Termin.
    ''' </summary>
    Friend Sub nächstes_Abfragedatum_bestimmen()
        locCommand.Connection = locConnection
        ' The intervals are taken from now each time, so Abfrage_Zeit must be recomputed before
        ' the due dates are read.
        Call Abfrage_Zeit_berechnen()
        nächstes_Abfragedatum_En = nächstes_Abfragedatum_lesen("SELECT Fach_En, Datum_letzte_Abfrage_En FROM Vokabeln")
        ' Datum is the shared field the reader leaves behind, Nothing when no row qualified, so
        ' the En flag must be taken before the De call overwrites it.
        keine_Vok_En = (Datum = Nothing)
        nächstes_Abfragedatum_De = nächstes_Abfragedatum_lesen("SELECT Fach_De, Datum_letzte_Abfrage_De FROM Vokabeln")
        keine_Vok_De = (Datum = Nothing)
    End Sub

    ''' <summary>
    ''' Runs the given two-column query (box, last-query date) and returns the earliest due time
    ''' over all rows, or Nothing if no row lies in box 0 to 6 with a date.
    ''' </summary>
    Private Function nächstes_Abfragedatum_lesen(ByVal Abfrage As String) As Date
        Datum = Nothing
        locCommand.CommandText = Abfrage
        locDataReader = locCommand.ExecuteReader
        While locDataReader.Read
            ' A row in box 0 counts as due now; a row in box n from 1 to 6 is due at its last date
            ' plus now minus Abfrage_Zeit(n - 1), which is the interval of that box, e.g. last
            ' query at 10:00 and a one-day interval gives 10:00 the next day.
            Fach = CShort(locDataReader.GetValue(0))
            If Fach = 0 Then
                Datum_letzte_Abfrage = Date.Now
            ElseIf Fach <= 6 And Not IsDBNull(locDataReader.GetValue(1)) Then
                ' Der Abstand des Fachs ist der Abstand seines Stichtags Abfrage_Zeit(Fach - 1) zu jetzt.
                Datum_letzte_Abfrage = CDate(locDataReader.GetValue(1)).Add(Date.Now - Abfrage_Zeit(Fach - 1))
            Else
                ' Rows beyond box 6 or without a date add no due time.
                Continue While
            End If
            ' Keeps the minimum: rows due at 12:00 and 09:00 leave Datum at 09:00.
            If Datum = Nothing Or Datum_letzte_Abfrage < Datum Then Datum = Datum_letzte_Abfrage
        End While
        ' The reader must be closed before the shared command runs another query.
        locDataReader.Close()
        Return Datum
    End Function

    ''' <summary>
    ''' Ends the program from the menu unless a settings, word list or word type window is still
    ''' open, in which case it only warns.
    ''' </summary>
    Public Sub Shutdown()

        If Einstellungen.Visible Or Vokabelliste.Visible Or Wortarten.Visible Then 'Prüfen ob Windows auf sind
            MessageBox.Show("Schließen Sie bitte zuerst alle geöffneten Fenster.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If
        ' A waiting query prompt is declined first by clicking btnAbfrage_nicht_starten. Its
        ' ShowDialog in Timer_Tick then returns and ends the program there: under Mono an exit from
        ' inside the prompt's own message loop does not end it.
        If Abfrage_bereit.Visible Then 'Prüfen ob Abfrage läuft
            Abfrage_bereit.btnAbfrage_nicht_starten.PerformClick()
            Beenden_nach_Abfrage_bereit = True
        End If

        ' Stops the gong timer, hides the tray icon, closes the database connection and stores the
        ' reminder menu text in the settings before exiting.
        GongTimer = 0 'GongTimer stoppen
        NotifyIcon.Visible = False 'Notifyicon verstecken
        SQL_Verbindung_beenden()
        My.Settings.tsmiErinnerung = tsmiErinnerung.Text 'Text Menüeinträge Timer ein / aus 
        ' When the prompt was open, the program is ended by the code waiting on the prompt, after
        ' these steps have run.
        If Not Beenden_nach_Abfrage_bereit Then Application.Exit() 'Anwendung beenden

    End Sub
    ''' <summary>
    ''' Brings the main form back from the tray, first declining a waiting query prompt so the form
    ''' is not blocked behind it.
    ''' </summary>
    Public Sub Restore()
        If Abfrage_bereit.Visible = True Then
            Abfrage_bereit.btnAbfrage_nicht_starten.PerformClick()
        End If

        If Me.WindowState = FormWindowState.Minimized Then
            Me.WindowState = FormWindowState.Normal
        End If
        Me.Visible = True ' Menü anzeigen
    End Sub
    ''' <summary>
    ''' Loads the words for up to ten IDs into the shared text and box arrays; IDs and Wdh need at
    ''' least ten entries, and IDs count only up to the first zero.
    ''' </summary>
    Public Sub Datensätze_Abfrage_empfangen(ByVal IDs As Array, ByVal Wdh As Array)
        Dim Index As Byte 'Counter
        For Index = 0 To 9 'Werte der Variablen löschen
            Deutsch(Index) = "" 'Werte der Variablen löschen
            Englisch(Index) = "" 'Werte der Variablen löschen
            Wortart(Index) = "" 'Werte der Variablen löschen
            Hinweis(Index) = "" 'Werte der Variablen löschen
        Next
        Array.Clear(Fach_En, 0, 10) 'Arrayinhalt löschen
        Array.Clear(Fach_De, 0, 10) 'Arrayinhalt löschen

        ' Every field is cleared first, so slots past the counted IDs end up empty and show as
        ' blank rows.
        Array.Copy(IDs, Vok_IDs, 10) 'IDs in Arry Vok_IDs speichern
        counter = 0 'Counter
        ' Counts the leading non-zero IDs, at most ten, e.g. 5, 8, 0 gives 2.
        Do While IDs(counter) <> 0
            counter += 1 'Die Anzahl des Items aus IDs werden gezählt
            If counter = 10 Then Exit Do
        Loop

        Try
            ' The parameter is added once to the shared command and removed after the loop, since
            ' a second Add of the same name would duplicate it.
            locCommand.Parameters.Add("@ID", SqlDbType.Int)
            Do While counter > 0 'Die IDs aus Array IDs auslesen
                counter -= 1
                locCommand.Parameters("@ID").Value = IDs(counter)
                ' The join with Wortart fetches the name of the word type instead of its ID; slots
                ' are filled from the last counted one back to index 0.
                locCommand.CommandText = "SELECT Englisch, Deutsch, Wortart, Hinweis, Fach_En, Fach_De FROM Vokabeln, Wortart WHERE Vokabeln.Wortart_ID = Wortart.Wortart_ID AND Vokabel_ID = @ID"
                locDataReader = locCommand.ExecuteReader
                locDataReader.Read()
                Englisch(counter) = locDataReader.GetValue(0).ToString
                Deutsch(counter) = locDataReader.GetValue(1).ToString
                Wortart(counter) = locDataReader.GetValue(2).ToString
                Hinweis(counter) = locDataReader.GetValue(3).ToString
                Fach_En(counter) = locDataReader.GetValue(4).ToString
                Fach_De(counter) = locDataReader.GetValue(5).ToString
                locDataReader.Close()
            Loop
            locCommand.Parameters.Clear() 'Parameter löschen
        Catch Ex As Exception
            MessageBox.Show("Fehler beim Zugriff auf die Datenbank." & Chr(10) & _
                     "Programm wird beendet.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NotifyIcon.Visible = False
            Application.Exit()
        End Try

        ' The repeat flags are copied last, slot by slot matching the IDs, for
        ' Datenbank_aktuallisieren to decide what to store.
        Array.Copy(Wdh, Wiederholung, 10) 'Wiederholung in Array Wiederholung speichern

    End Sub
    ''' <summary>
    ''' Fills the ten rows from the shared arrays: with cbDeutsch checked the English words are
    ''' shown with their De box, otherwise the German words with their En box, and the other column
    ''' is the one for answers.
    ''' </summary>
    Public Sub Vokabeln_ausgeben()
        If cbDeutsch.Checked Then
            txtDeutsch_Text_leer()
            txtEng1.Text = Englisch(0)
            txtEng2.Text = Englisch(1)
            txtEng3.Text = Englisch(2)
            txtEng4.Text = Englisch(3)
            txtEng5.Text = Englisch(4)
            txtEng6.Text = Englisch(5)
            txtEng7.Text = Englisch(6)
            txtEng8.Text = Englisch(7)
            txtEng9.Text = Englisch(8)
            txtEng10.Text = Englisch(9)
            txtFach1.Text = Fach_De(0)
            txtFach2.Text = Fach_De(1)
            txtFach3.Text = Fach_De(2)
            txtFach4.Text = Fach_De(3)
            txtFach5.Text = Fach_De(4)
            txtFach6.Text = Fach_De(5)
            txtFach7.Text = Fach_De(6)
            txtFach8.Text = Fach_De(7)
            txtFach9.Text = Fach_De(8)
            txtFach10.Text = Fach_De(9)
        Else
            txtEnglisch_Text_leer()
            txtDeu1.Text = Deutsch(0)
            txtDeu2.Text = Deutsch(1)
            txtDeu3.Text = Deutsch(2)
            txtDeu4.Text = Deutsch(3)
            txtDeu5.Text = Deutsch(4)
            txtDeu6.Text = Deutsch(5)
            txtDeu7.Text = Deutsch(6)
            txtDeu8.Text = Deutsch(7)
            txtDeu9.Text = Deutsch(8)
            txtDeu10.Text = Deutsch(9)
            txtFach1.Text = Fach_En(0)
            txtFach2.Text = Fach_En(1)
            txtFach3.Text = Fach_En(2)
            txtFach4.Text = Fach_En(3)
            txtFach5.Text = Fach_En(4)
            txtFach6.Text = Fach_En(5)
            txtFach7.Text = Fach_En(6)
            txtFach8.Text = Fach_En(7)
            txtFach9.Text = Fach_En(8)
            txtFach10.Text = Fach_En(9)
        End If
        txtWortart1.Text = Wortart(0)
        txtWortart2.Text = Wortart(1)
        txtWortart3.Text = Wortart(2)
        txtWortart4.Text = Wortart(3)
        txtWortart5.Text = Wortart(4)
        txtWortart6.Text = Wortart(5)
        txtWortart7.Text = Wortart(6)
        txtWortart8.Text = Wortart(7)
        txtWortart9.Text = Wortart(8)
        txtWortart10.Text = Wortart(9)
        txtHinweis1.Text = Hinweis(0)
        txtHinweis2.Text = Hinweis(1)
        txtHinweis3.Text = Hinweis(2)
        txtHinweis4.Text = Hinweis(3)
        txtHinweis5.Text = Hinweis(4)
        txtHinweis6.Text = Hinweis(5)
        txtHinweis7.Text = Hinweis(6)
        txtHinweis8.Text = Hinweis(7)
        txtHinweis9.Text = Hinweis(8)
        txtHinweis10.Text = Hinweis(9)

    End Sub
    ''' <summary>
    ''' Writes the outcome of up to ten answered slots, using the De columns when cbDeutsch is
    ''' checked and En otherwise; slots with ID 0 are skipped.
    ''' </summary>
    Public Sub Datenbank_aktuallisieren(ByVal Wiederholung As Array, ByVal IDs As Array, ByVal Richtig As Array)
        ' This local counter hides the form-level counter, so the other methods' use of it is not
        ' disturbed.
        Dim counter As Short
        Try
            ' ----- Fach_und Abfragedatum aktualiesieren -----
            locCommand.Connection = locConnection
            ' Both parameters are set per slot and removed after the loop; the date is now, so
            ' nächstes_Abfragedatum_lesen measures the next interval from this answer.
            locCommand.Parameters.Add("@aktDatum", SqlDbType.DateTime)
            locCommand.Parameters.Add("@ID", SqlDbType.Int)
            For counter = 0 To 9
                locCommand.Parameters("@aktDatum").Value = Date.Now
                locCommand.Parameters("@ID").Value = IDs(counter) 'Die IDs aus Array IDs auslesen
                ' A repeated word that was answered right only raises its repeat count; box and
                ' date stay, and a wrong repeat writes nothing.
                If Wiederholung(counter) And Not IDs(counter) = 0 Then
                    If Richtig(counter) Then 'Wenn Datensatz vorher abgefragt und beantwortet wurde dann richtig
                        If cbDeutsch.Checked Then
                            locCommand.CommandText = "UPDATE Vokabeln SET Wdh_De = Wdh_De + 1 WHERE Vokabel_ID = @ID"
                        Else
                            locCommand.CommandText = "UPDATE Vokabeln SET Wdh_En = Wdh_En + 1 WHERE Vokabel_ID = @ID"
                        End If
                        locCommand.ExecuteNonQuery()
                    End If
                Else 'Datensatz noch nicht abgefragt
                    ' A first-time right answer moves the word up one box, e.g. box 2 to 3, so its
                    ' next due time uses the interval of box 3.
                    If Not Wiederholung(counter) And Not IDs(counter) = 0 Then
                        If Richtig(counter) Then 'wenn der Datensatz richtig beantwortet wurde dann Fach +1
                            If cbDeutsch.Checked Then
                                locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_De = @aktDatum, Fach_De = Fach_De + 1 WHERE Vokabel_ID = @ID"
                            Else
                                locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_En = @aktDatum, Fach_En = Fach_En + 1 WHERE Vokabel_ID = @ID"
                            End If
                        Else
                            ' A wrong answer sends the word to box 0, due again at once, when the
                            ' setting is 0; otherwise only the date is renewed and the box kept.
                            If My.Settings.cmbNicht_gewusst = 0 Then
                                If cbDeutsch.Checked Then
                                    locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_De = @aktDatum, Fach_De = 0 WHERE Vokabel_ID = @ID"
                                Else
                                    locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_En = @aktDatum, Fach_En = 0 WHERE Vokabel_ID = @ID"
                                End If
                            Else
                                If cbDeutsch.Checked Then
                                    locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_De = @aktDatum WHERE Vokabel_ID = @ID"
                                Else
                                    locCommand.CommandText = "UPDATE Vokabeln SET Datum_letzte_Abfrage_En = @aktDatum WHERE Vokabel_ID = @ID"
                                End If
                            End If
                        End If
                        locCommand.ExecuteNonQuery()
                    End If
                End If
            Next counter
            locCommand.Parameters.Clear()
        Catch Ex As Exception
            MessageBox.Show("Fehler beim Zugriff auf die Datenbank." & Chr(10) & _
                           "Programm wird beendet.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            NotifyIcon.Visible = False
            Application.Exit()
        End Try

    End Sub
    ''' <summary>
    ''' Builds a two-line tray balloon, En first and De second, each saying the words are due,
    ''' giving the time left, or that no date exists.
    ''' </summary>
    Public Sub BallonTipText()
        ' ------------- Sprechblase auf NotifyIcon erzeugen -------------
        If Not keine_Vok_En Then 'Wenn es En Vokabeln gibt
            ' Erinnerungsverspätung pushes each due time back before comparing; when both
            ' directions are due, the De check runs last and leaves Deutsch_Abfrage True.
            If nächstes_Abfragedatum_En.Add(Erinnerungsverspätung) < Date.Now Then 'Wenn Abfragedatum kleiner als aktuelles Datum
                NotifyIcon.BalloonTipText = "En: Vokabeln stehen zur Abfrage bereit." & Chr(10)
                Deutsch_Abfrage = False
            Else
                ' Time left is the delayed due time minus now, e.g. due 14:00, delay 10 min and
                ' now 13:00 gives "0d 1h 10min 0s".
                Zeitdifferenz = (nächstes_Abfragedatum_En.Add(Erinnerungsverspätung)) - Date.Now
                NotifyIcon.BalloonTipText = "En: Nächste Abfrage in " & Zeitdifferenz.Days & "d " & _
                    Zeitdifferenz.Hours & "h " & Zeitdifferenz.Minutes & "min " & Zeitdifferenz.Seconds & "s" & Chr(10)
                BallonTipShow = True
            End If
        Else
            NotifyIcon.BalloonTipText = "En: Kein Termin vorhanden." & Chr(10)
        End If
        If Not keine_Vok_De Then 'Wenn es De Vokabeln gibt
            If nächstes_Abfragedatum_De.Add(Erinnerungsverspätung) < Date.Now Then 'Wenn Abfragedatum kleiner als aktuelles Datum
                NotifyIcon.BalloonTipText = NotifyIcon.BalloonTipText & "De: Vokabeln stehen zur Abfrage bereit."
                Deutsch_Abfrage = True
            Else
                Zeitdifferenz = (nächstes_Abfragedatum_De.Add(Erinnerungsverspätung)) - Date.Now
                NotifyIcon.BalloonTipText = NotifyIcon.BalloonTipText & "De: Nächste Abfrage in " & Zeitdifferenz.Days & "d " & _
                    Zeitdifferenz.Hours & "h " & Zeitdifferenz.Minutes & "min " & Zeitdifferenz.Seconds & "s"
                BallonTipShow = True
            End If
        Else
            NotifyIcon.BalloonTipText = NotifyIcon.BalloonTipText & "De: Kein Termin vorhanden."
        End If
        ' The balloon is asked to stay for 3000 ms.
        NotifyIcon.ShowBalloonTip(3000) 'Zeige die Sprechblase
        ' ------------- Ende Sprechblase ----------------------------------
    End Sub
    ''' <summary>
    ''' Locks the answer box of rows 2 to 10 whose prompt is empty, removing its tab stop and
    ''' greying it; row 1 is never locked, and rows with text are left unchanged.
    ''' </summary>
    Public Sub inaktive_Zeilen_deaktivieren()
        'Zellen die nicht verwendet werden Deaktivieren.
        If cbDeutsch.Checked Then
            If txtEng2.Text = "" Then
                txtDeu2.TabStop = False
                txtDeu2.ReadOnly = True
                txtDeu2.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng3.Text = "" Then
                txtDeu3.TabStop = False
                txtDeu3.ReadOnly = True
                txtDeu3.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng4.Text = "" Then
                txtDeu4.TabStop = False
                txtDeu4.ReadOnly = True
                txtDeu4.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng5.Text = "" Then
                txtDeu5.TabStop = False
                txtDeu5.ReadOnly = True
                txtDeu5.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng6.Text = "" Then
                txtDeu6.TabStop = False
                txtDeu6.ReadOnly = True
                txtDeu6.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng7.Text = "" Then
                txtDeu7.TabStop = False
                txtDeu7.ReadOnly = True
                txtDeu7.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng8.Text = "" Then
                txtDeu8.TabStop = False
                txtDeu8.ReadOnly = True
                txtDeu8.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng9.Text = "" Then
                txtDeu9.TabStop = False
                txtDeu9.ReadOnly = True
                txtDeu9.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtEng10.Text = "" Then
                txtDeu10.TabStop = False
                txtDeu10.ReadOnly = True
                txtDeu10.BackColor = System.Drawing.SystemColors.Control
            End If
        Else
            If txtDeu2.Text = "" Then
                txtEng2.TabStop = False
                txtEng2.ReadOnly = True
                txtEng2.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu3.Text = "" Then
                txtEng3.TabStop = False
                txtEng3.ReadOnly = True
                txtEng3.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu4.Text = "" Then
                txtEng4.TabStop = False
                txtEng4.ReadOnly = True
                txtEng4.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu5.Text = "" Then
                txtEng5.TabStop = False
                txtEng5.ReadOnly = True
                txtEng5.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu6.Text = "" Then
                txtEng6.TabStop = False
                txtEng6.ReadOnly = True
                txtEng6.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu7.Text = "" Then
                txtEng7.TabStop = False
                txtEng7.ReadOnly = True
                txtEng7.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu8.Text = "" Then
                txtEng8.TabStop = False
                txtEng8.ReadOnly = True
                txtEng8.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu9.Text = "" Then
                txtEng9.TabStop = False
                txtEng9.ReadOnly = True
                txtEng9.BackColor = System.Drawing.SystemColors.Control
            End If
            If txtDeu10.Text = "" Then
                txtEng10.TabStop = False
                txtEng10.ReadOnly = True
                txtEng10.BackColor = System.Drawing.SystemColors.Control
            End If
        End If
    End Sub
#End Region

#Region " Handles "
    ''' <summary>
    ''' While a query is in progress (button text "weiter") the user must confirm stopping it;
    ''' Cancel keeps the program running.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        If btnVokabeln_einlesen.Text = "weiter" Then
            If Abfrage_abbrechen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End If
        Shutdown()
    End Sub
    ''' <summary>
    ''' Closing the window by the user only stops the current query and hides the form to the tray;
    ''' other close reasons are not cancelled here.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then 'Wenn Anwender versucht das Hauptmenü zu schließen
            ' Cancelled first, so even a refused confirmation leaves the form open.
            e.Cancel = True 'Ereignisaktion stoppen und Fehler kommt nicht zur Anzeige
            If btnVokabeln_einlesen.Text = "weiter" Then
                If Abfrage_abbrechen.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
            End If
            akt_Abfrage_abbrechen()
            Me.Hide()
            ' Stops the gong timer while the form is hidden.
            GongTimer = 0
        End If
    End Sub
#End Region

End Class
