' Runs the main quiz window of a vocabulary trainer: hotkey capture, menu and button handlers, a
' timer that opens the database and drives reminders and balloon tips, and per-row text box
' behaviour. KeyDown builds the text in Kombination and sets the modifier flags; KeyUp compares
' that text with the combinations in My.Settings and then clears everything. A run pages through
' Vokabel_ID and Wiederholung_ID ten entries at a time using IDCounter. The read button and the
' check button take turns, and btnAbfrage_abbrechen.Enabled serves as the quiz-in-progress flag
' throughout. Timer_Tick must open locConnection before any list, run or reminder can work, and
' the counters GongTimer and BallonTipTimer are counted down or up only there.
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Allgemeine Sub's"

    ' Diese Subroutine erfasst die gedrückten Tasten einer Hotkeykombination
    Private Sub Form1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' KeyDown repeats while a key is held, so each flag lets its modifier text be added only
        ' once, and once a letter has been taken no further modifiers are added. Pressing Ctrl,
        ' then Shift, then K gives "Strg + Shift + K". The text follows the order of pressing, so
        ' a stored combination only matches when the modifiers are pressed in the same order.
        If Letter = False Then
            Select Case e.KeyCode
                Case Keys.ControlKey
                    If Not Control Then
                        Kombination &= "Strg + "
                        Control = True
                    End If
                ' Keys.Menu is the key code WinForms reports for the Alt key.
                Case Keys.Menu
                    If Not Alt Then
                        Kombination &= "Alt + "
                        Alt = True
                    End If
                Case Keys.ShiftKey
                    If Not Shift Then
                        Kombination &= "Shift + "
                        Shift = True
                    End If
                Case Keys.LWin
                    If Not LWin Then
                        Kombination &= "LWin + "
                        LWin = True
                    End If
                Case Keys.RWin
                    If Not RWin Then
                        Kombination &= "RWin + "
                        RWin = True
                    End If
            End Select
        End If

        ' Only a letter A–Z can end a combination, and only when at least one modifier is
        ' already held.
        If e.KeyCode >= Keys.A And e.KeyCode <= Keys.Z And Letter = False And (Control = True Or Alt = True Or Shift = True Or LWin = True Or RWin = True) Then
            ' The Keys name of a letter key is the capital letter itself, so the combination ends
            ' in for example "K".
            Kombination &= e.KeyCode.ToString
            Letter = True
        End If

        ' F1 opens help whatever else is held, and clears the partial combination so that the
        ' following KeyUp finds Kombination empty and does nothing.
        If e.KeyCode = Keys.F1 Then
            HilfeToolStripMenuItem1_Click(Nothing, Nothing)
            Control = False
            Alt = False
            Shift = False
            LWin = False
            RWin = False
            Letter = False
            Kombination = ""
        End If
    End Sub

    ' Diese Subroutine prüft, ob die vorher festgelegte Kombination erfolgte und führt die entsprechenden Aktionen aus
    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' The first key released ends the combination, whichever key it is. A partial text such as
        ' "Strg + " is still compared and then thrown away, so each press sequence is evaluated
        ' exactly once.
        If Kombination <> "" Then
            With My.Settings
                ' Each Case compares the exact string stored in the settings, and the first
                ' matching Case wins, so if two settings hold the same combination only the
                ' earlier one runs.
                Select Case Kombination
                    Case .Vokabelliste_öffnen
                        VokabellisteBearbeitenToolStripMenuItem_Click(Nothing, Nothing)
                    Case .Einstellungen_öffnen
                        EinstellungenToolStripMenuItem_Click(Nothing, Nothing)
                    ' A combination acts like its button or checkbox, so only while that is enabled.
                    Case .Vokabeln_einlesen
                        If btnVokabeln_einlesen.Enabled Then btnVokabeln_einlesen_Click(Nothing, Nothing)
                    Case .Eingabe_prüfen
                        If btnEingabe_prüfen.Enabled Then btnEingabe_prüfen_Click(Nothing, Nothing)
                    Case .Abfrage_abbrechen
                        If btnAbfrage_abbrechen.Enabled Then btnAbfrage_abbrechen_Click(Nothing, Nothing)
                    Case .erste_Zeile
                        ' Focus moves to the first row only while a quiz runs, and the row is in
                        ' the column chosen by the direction checkbox.
                        If btnAbfrage_abbrechen.Enabled = True Then
                            If cbDeutsch.Checked = True Then
                                txtDeu1.Focus()
                            Else
                                txtEng1.Focus()
                            End If
                        End If
                    Case .Deutsch_Englisch
                        ' The checkbox is disabled during a run, so the direction can only be
                        ' switched between runs.
                        If cbDeutsch.Enabled Then cbDeutsch.Checked = Not cbDeutsch.Checked
                    Case .Programm_beenden
                        tsmiBeenden_Click(Nothing, Nothing)
                End Select
            End With
            ' All flags are cleared together so the next KeyDown starts a new combination from
            ' nothing.
            Control = False
            Alt = False
            Shift = False
            LWin = False
            RWin = False
            Letter = False
            Kombination = ""
        End If
    End Sub

#End Region

#Region "Klick Menüpunktbearbeiten"

    'Stellt eine SQL Verbindung her um die Vokabelliste anzuzeigen
    Private Sub VokabellisteBearbeitenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VokabellisteBearbeitenToolStripMenuItem.Click
        ' An enabled abort button means a run is in progress; the list may not be edited while its
        ' entries are being quizzed.
        If btnAbfrage_abbrechen.Enabled = True Then
            MessageBox.Show("Sie können während einer Abfrage die Vokabelliste nicht ändern!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The connection is opened by Timer_Tick, so until that has succeeded the list editor
            ' cannot be opened.
            If locConnection.State = ConnectionState.Open Then
                Vokabelliste.Show()
            Else
                MessageBox.Show("Stellen Sie zuerst eine Verbindung zu einer Vokabelliste her.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    'Wird die Vokabelliste angezeigt, so werden die eingestellt Werte zuerst in die Datenbank gespeichert. Dabei werden die Einstellungen auf den Menüpunkt bezogen
    Private Sub EinstellungenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EinstellungenToolStripMenuItem.Click
        If Vokabelliste.Visible = True Then
            MessageBox.Show("Bitte schießen Sie zuerst die Vokabelliste.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            If btnAbfrage_abbrechen.Enabled = True Then
                MessageBox.Show("Sie können während einer Vokabelabfrage keine Einstellungen ändern!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' ShowDialog blocks until the settings window closes, so the reminder delay below
                ' is read after the user has finished.
                Einstellungen.ShowDialog()
                ' Die Erinnerungsverspätung aus den Einstellungen gilt sofort.
                Erinnerungsverspätung = TimeSpan.FromMinutes(My.Settings.numErinnerungsverspätung)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Liest die nächsten zehn Vokabeln ein und gibt sie aus.
    ''' </summary>
    Private Sub btnVokabeln_einlesen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVokabeln_einlesen.Click
        ' The caption of the read button also holds state: "Vokabeln einlesen" starts a new run
        ' and "weiter" loads the next block of the current run.
        If Vokabelliste.Visible = True Then
            MessageBox.Show("Bitte schießen Sie zuerst die Vokabelliste.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' The abort button is enabled first, because PerformClick does nothing on a disabled
            ' button and the empty-list exit below relies on it to undo the run.
            btnAbfrage_abbrechen.Enabled = True
            Call Textfelder_anpassen()
            If btnVokabeln_einlesen.Text = "Vokabeln einlesen" Then
                cbDeutsch.Enabled = False
                ' The setting is copied once at the start of each run.
                Dyn_Paketgröße = My.Settings.cbDynPaketgröße
                Call Vokabel_IDs_einlesen()
                If Vokabel_ID.Length = 0 Then
                    btnAbfrage_abbrechen.PerformClick()
                    MessageBox.Show("Die Vokabelliste hat noch keine Einträge!" & vbLf & "Sie können die Vokabelliste unter dem Menüpunkt Bearbeiten/Vokabelliste editieren.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' With fewer than ten IDs the unused slots are cleared to 0, and rows whose ID is
                ' 0 are treated as empty later, for example in the all-correct check. With 7 IDs,
                ' slots 0 to 6 are filled and slots 7 to 9 stay 0.
                If Vokabel_ID.Length < 10 Then
                    Array.Clear(Ausgabe_ID, 0, 10)
                    Array.Clear(AusgabeWdh, 0, 10)
                    Array.Copy(Vokabel_ID, Ausgabe_ID, Vokabel_ID.Length)
                    Array.Copy(Wiederholung_ID, AusgabeWdh, Wiederholung_ID.Length)
                Else
                    Array.Copy(Vokabel_ID, Ausgabe_ID, 10)
                    Array.Copy(Wiederholung_ID, AusgabeWdh, 10)
                End If
                ' IDCounter counts the slots used, padding included, so after a first block of 7
                ' IDs it is 10. That is at least the length, and the check handler ends the run.
                IDCounter = 10
                Call Datensätze_Abfrage_empfangen(Ausgabe_ID, AusgabeWdh)
                Call Vokabeln_ausgeben()
                Call Farben_anpassen()
                ' Reading stays disabled until the check handler has finished this block.
                btnVokabeln_einlesen.Enabled = False
                btnEingabe_prüfen.Enabled = True
                btnVokabeln_einlesen.Text = "weiter"
            Else
                ' This is the last, partial block. With 23 IDs and IDCounter 20, three entries are
                ' copied from index 20, slots 3 to 9 are cleared, and IDCounter becomes 30. With
                ' exactly 20 IDs this branch is never reached, because the run already ended when
                ' IDCounter reached 20.
                If Vokabel_ID.Length < IDCounter + 10 Then
                    Array.Clear(Ausgabe_ID, 0, 10)
                    Array.Clear(AusgabeWdh, 0, 10)
                    Array.Copy(Vokabel_ID, IDCounter, Ausgabe_ID, 0, Vokabel_ID.Length - IDCounter)
                    Array.Copy(Wiederholung_ID, IDCounter, AusgabeWdh, 0, Wiederholung_ID.Length - IDCounter)
                Else
                    Array.Copy(Vokabel_ID, IDCounter, Ausgabe_ID, 0, 10)
                    Array.Copy(Wiederholung_ID, IDCounter, AusgabeWdh, 0, 10)
                End If
                IDCounter += 10
                Call Datensätze_Abfrage_empfangen(Ausgabe_ID, AusgabeWdh)
                Call Vokabeln_ausgeben()
                Call Farben_anpassen()
                btnVokabeln_einlesen.Enabled = False
                btnEingabe_prüfen.Enabled = True
            End If
            Call inaktive_Zeilen_deaktivieren()
            ' Every new block starts with a first attempt.
            zweiter_Versuch = False
            If cbDeutsch.Checked = True Then
                txtDeu1.Focus()
            Else
                txtEng1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prüft die Eingaben und aktualisiert den Fortschritt und die Datenbank.
    ''' </summary>
    Private Sub btnEingabe_prüfen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEingabe_prüfen.Click
        Dim i As Byte
        ' The tooltip shows progress out of Maximum - 5, and from that count on the bar is filled
        ' to Maximum. With Maximum 48 and IDCounter 30 the tooltip reads "30/43". With IDCounter
        ' 50, which the padding allows, the bar is full and the tooltip reads "43/43".
        If IDCounter < pgbFortschritt.Maximum - 5 Then
            pgbFortschritt.Value = IDCounter
            pgbFortschritt.ToolTipText = IDCounter & "/" & (pgbFortschritt.Maximum - 5)
        Else
            pgbFortschritt.Value = pgbFortschritt.Maximum
            pgbFortschritt.ToolTipText = (pgbFortschritt.Maximum - 5) & "/" & (pgbFortschritt.Maximum - 5)
        End If
        ' The direction checkbox decides which column of ten boxes is read. Feld(i) holds row i,
        ' which is the index Eingabe_prüfen uses to fill Richtig.
        If cbDeutsch.Checked = True Then
            Feld(0) = txtDeu1.Text
            Feld(1) = txtDeu2.Text
            Feld(2) = txtDeu3.Text
            Feld(3) = txtDeu4.Text
            Feld(4) = txtDeu5.Text
            Feld(5) = txtDeu6.Text
            Feld(6) = txtDeu7.Text
            Feld(7) = txtDeu8.Text
            Feld(8) = txtDeu9.Text
            Feld(9) = txtDeu10.Text
            Call Eingabe_prüfen(Deutsch, Feld)
        Else
            Feld(0) = txtEng1.Text
            Feld(1) = txtEng2.Text
            Feld(2) = txtEng3.Text
            Feld(3) = txtEng4.Text
            Feld(4) = txtEng5.Text
            Feld(5) = txtEng6.Text
            Feld(6) = txtEng7.Text
            Feld(7) = txtEng8.Text
            Feld(8) = txtEng9.Text
            Feld(9) = txtEng10.Text
            Call Eingabe_prüfen(Englisch, Feld)
        End If
        alle_richtig = True
        For i = 0 To 9
            ' Empty rows (ID 0) do not count as wrong, so a short last block can still be all
            ' correct.
            If Richtig(i) = False And Vok_IDs(i) <> 0 Then alle_richtig = False
        Next
        ' And binds before Or. Modes 0 and 2 store the first attempt, and mode 1 stores the
        ' second attempt, or the first when all rows are right and no second try follows.
        If zweiter_Versuch = False And My.Settings.cmbFalsche_Vokabel = 0 Or zweiter_Versuch = False And My.Settings.cmbFalsche_Vokabel = 2 Then
            Call Datenbank_aktuallisieren(Wiederholung, Vok_IDs, Richtig)
        ElseIf (zweiter_Versuch = True Or alle_richtig = True) And My.Settings.cmbFalsche_Vokabel = 1 Then
            Call Datenbank_aktuallisieren(Wiederholung, Vok_IDs, Richtig)
        End If
        Call inaktive_Zeilen_deaktivieren()
        ' The block ends in mode 2, when all rows are right, or after the second attempt.
        ' Otherwise only zweiter_Versuch is set and the check button stays enabled for one retry,
        ' so mode 2 never gives a second try.
        If My.Settings.cmbFalsche_Vokabel = 2 Or alle_richtig = True Or zweiter_Versuch = True Then
            ' IDCounter has reached the number of IDs, so this was the last block. The run is
            ' closed, the next query date is computed, and GongTimer 0 lets reminders sound again.
            If IDCounter >= Vokabel_ID.Length Then
                MessageBox.Show("Alle Vokabeln abgefragt.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
                btnVokabeln_einlesen.Text = "Vokabeln einlesen"
                cbDeutsch.Enabled = True
                btnAbfrage_abbrechen.Enabled = False
                Call nächstes_Abfragedatum_bestimmen()
                GongTimer = 0
            End If
            btnVokabeln_einlesen.Enabled = True
            btnEingabe_prüfen.Enabled = False
        Else
            zweiter_Versuch = True
        End If
    End Sub

    'Über
    Private Sub InfoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles InfoToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub

    ''' <summary>
    ''' Fährt das Programm herunter.
    ''' </summary>
    Private Sub tsmiBeenden_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiBeenden.Click
        Shutdown()
    End Sub

    ''' <summary>
    ''' Öffnet das Programm.
    ''' </summary>
    Private Sub tsmiÖffnen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiÖffnen.Click
        Restore()
    End Sub

#End Region

#Region "Form Load und Shown"

    ''' <summary>
    ''' Falls die Sprechblase geklickt wird, dann soll diese ausgeblendet werden.
    ''' </summary>
    Private Sub NotifyIcon_BalloonTipClicked(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIcon.BalloonTipClicked
        ' Clicking the balloon stops Timer_Tick from showing it again and resets its tick count.
        BallonTipTimer = 0
        BallonTipShow = False
    End Sub

    ''' <summary>
    ''' Wird das NotifyIcon doppelt angeklickt, so wird das Programm wieder geöffnet.
    ''' </summary>
    Private Sub NotifyIcon_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles NotifyIcon.DoubleClick
        Restore()
    End Sub

    ''' <summary>
    ''' Übernimmt beim Start die Einstellungen, die nur hier gesetzt werden.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Anwahlversuch is the number of failed connection attempts Timer_Tick allows before it
        ' stops.
        Anwahlversuch = My.Settings.numVerbindungsversuche
        Erinnerungsverspätung = TimeSpan.FromMinutes(My.Settings.numErinnerungsverspätung)
        ' The reminder check in Timer_Tick compares this caption with "Erinnerung Ein", so the
        ' menu caption itself holds the on/off state.
        tsmiErinnerung.Text = My.Settings.tsmiErinnerung
    End Sub

    ''' <summary>
    ''' Wurde beim Programmstart angegeben, das Programm im Hintergrund zu starten, so wird dieses versteckt.
    ''' </summary>
    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        ' The form is hidden here, after it has first been shown, so the display that follows Load
        ' does not make it visible again.
        If My.Settings.cbStartmodus Then
            Me.Hide()
        End If
    End Sub

#End Region

#Region "Klick NotifyIcon"

    ''' <summary>
    ''' Zeigt bei einem Linksklick den Sprechblasentext an.
    ''' </summary>
    Private Sub NotifyIcon_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon.MouseClick
        ' A left click shows the balloon only after the start delay has ended and while no run is
        ' in progress.
        If e.Button = Windows.Forms.MouseButtons.Left And Verzögern = False And btnVokabeln_einlesen.Text = "Vokabeln einlesen" Then
            Call BallonTipText()
            BallonTipTimer = 0
        End If
    End Sub

#End Region

#Region "Timer"

    ''' <summary>
    ''' Each tick does three jobs in turn: it connects to the database once the start delay has run
    ''' out, it reminds the user while the window is hidden, and it refreshes or clears the balloon
    ''' tip.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        'SQL Verbindung wird aufgebaut
        If SQL_Verbindung = My.Settings.Startverzögerung Then
            Try
                ' An empty path defaults to Vokabelliste.mdf in the program folder and is saved
                ' into the settings.
                If My.Settings.Datenbankpfad = "" Then
                    My.Settings.Datenbankpfad = My.Application.Info.DirectoryPath & "\Vokabelliste.mdf"
                End If
                tsmiVerbindung.Enabled = False
                ' The path and the timeout from the settings are inserted into the connection
                ' string as they are. The file is attached to the local SQL Express instance.
                locConnection = New SqlConnection("Data Source=.\SQLEXPRESS;Connect Timeout=" & My.Settings.ConnectTimeout & ";AttachDbFilename=" & My.Settings.Datenbankpfad & ";Integrated Security=True;User Instance=True")
                locConnection.Open()
                Call Verbindung_hergestellt()
                Call nächstes_Abfragedatum_bestimmen()
                SQL_Verbindung += 1
                Verzögern = False
            Catch ex As Exception
                ' Any failure tears down the connection before another attempt.
                Call SQL_Verbindung_beenden()
                Anwahlversuch -= 1
                ' On the last failed attempt the whole timer is stopped, which also stops
                ' reminders and balloon tips, and the menu item is enabled for a manual
                ' connection.
                If Anwahlversuch = 0 Then
                    tsmiVerbindung.Enabled = True
                    Timer.Enabled = False
                    MessageBox.Show("Es konnte keine Verbindung zur Datenbank hergestellt werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else
                    ' The counter falls two below Startverzögerung, so it counts back up and the
                    ' next attempt comes three ticks later. With a start delay of 5, a failure
                    ' sets it to 3, and the next ticks give 4, 5, and then the attempt.
                    SQL_Verbindung -= 2
                End If
            End Try
        Else
            If Verzögern Then SQL_Verbindung += 1
        End If

        ' Wird eine Abfrage benötigt, erinnert das Programm im Hintergrund daran
        If (Me.Visible = False And nächstes_Abfragedatum_En.Add(Erinnerungsverspätung) < Date.Now And Verzögern = False And keine_Vok_En = False Or Me.Visible = False And nächstes_Abfragedatum_De.Add(Erinnerungsverspätung) < Date.Now And Verzögern = False And keine_Vok_De = False) And tsmiErinnerung.Text = "Erinnerung Ein" And Vokabelliste.Visible = False Then
            ' GongTimer counts ticks down to the next reminder. At 0 a reminder fires and it is
            ' set to 30, so while the condition holds the reminder repeats every 30 ticks.
            If GongTimer = 0 Then
                If My.Settings.cbSounds_abspielen And Soundfehler = False Then
                    Try
                        My.Computer.Audio.Play(My.Application.Info.DirectoryPath & "\Gong.wav")
                    Catch ex As Exception
                        Soundfehler = True
                        ' The timer is paused while the message box is open, because the message
                        ' loop keeps dispatching ticks and this handler would run again behind the
                        ' box.
                        Timer.Enabled = False
                        MessageBox.Show("Erinnerungssound konnte nicht abgespielt werden." & vbLf & "Die Soundwiedergabe kann unter Datei/Einstellungen unterbunden werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Timer.Enabled = True
                    End Try
                End If
                GongTimer = 30
                Call BallonTipText()
                ' The timer keeps ticking while the modal dialog is open, so GongTimer can count
                ' down to 0 again. The Created check stops a second dialog from being opened then.
                If Abfrage_bereit.Created = False Then
                    Dialog_Result = Abfrage_bereit.ShowDialog
                    ' If Beenden_nach_Abfrage_bereit was set while the dialog was open, the
                    ' application exits instead of handling the dialog result.
                    If Beenden_nach_Abfrage_bereit Then
                        Application.Exit()
                        Exit Sub
                    End If
                    Soundfehler = False
                    Select Case Dialog_Result
                        Case Windows.Forms.DialogResult.OK
                            Restore()
                            ' Deutsch_Abfrage sets the direction before the run is started below,
                            ' because the read handler disables the checkbox.
                            If Deutsch_Abfrage = True Then
                                cbDeutsch.Checked = True
                            Else
                                cbDeutsch.Checked = False
                            End If
                            ' 10000 never counts down, so no reminder fires during the run until
                            ' the end of the run sets GongTimer back to 0.
                            GongTimer = 10000
                            ' The tray icon is turned off and on, which removes a balloon tip that
                            ' is still showing.
                            NotifyIcon.Visible = False
                            NotifyIcon.Visible = True
                            Call btnVokabeln_einlesen_Click(Nothing, Nothing)
                        Case Windows.Forms.DialogResult.Cancel
                            ' Cancel postpones the next reminder by 300 ticks.
                            GongTimer = 300
                            NotifyIcon.Visible = False
                            NotifyIcon.Visible = True
                        Case Windows.Forms.DialogResult.Abort
                            ' 10001 is decremented once to 10000 and then holds. Like OK, this
                            ' stops reminders until GongTimer is reset to 0.
                            GongTimer = 10001
                            NotifyIcon.Visible = False
                            NotifyIcon.Visible = True
                    End Select
                End If
            End If
            ' Five ticks after a reminder set the counter to 30, its balloon is removed.
            If GongTimer = 25 Then
                NotifyIcon.Visible = False
                NotifyIcon.Visible = True
            End If
            ' The countdown only runs while the reminder condition holds. If the window becomes
            ' visible, GongTimer keeps its value until the condition holds again.
            If GongTimer <> 10000 Then GongTimer -= 1
        End If

        ' BallonTipText anzeigen
        If BallonTipShow And Verzögern = False Then
            Call BallonTipText()
            BallonTipTimer += 1
            If BallonTipTimer = 10 Then
                BallonTipTimer = 0
                NotifyIcon.Visible = False
                NotifyIcon.Visible = True
                BallonTipShow = False
            End If
        End If
    End Sub

#End Region

#Region "Vokabelfelder anpassen"

    Private Sub btnAbfrage_abbrechen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAbfrage_abbrechen.Click
        Call akt_Abfrage_abbrechen()
    End Sub

    ''' <summary>
    ''' Einstellungen bei einem Abbruch der aktuellen Abfrage
    ''' </summary>
    Public Sub akt_Abfrage_abbrechen()
        ' Both columns are locked, taken out of the tab order and given the control colour,
        ' whichever direction was active.
        Call Textfelder_leeren()
        Call txtEnglisch_ReadOnly_true()
        Call txtEnglisch_TabStop_false()
        Call txtEnglisch_BackColor_Control()
        Call txtDeutsch_ReadOnly_true()
        Call txtDeutsch_TabStop_false()
        Call txtDeutsch_BackColor_Control()
        ' The next query date is computed again only if the run was cut short or a check was still
        ' pending, and only with an open connection. A run that ended normally leaves IDCounter at
        ' the number of IDs with checking disabled, and the check handler has already computed the
        ' date for it.
        If (IDCounter <> Vokabel_ID.Length Or btnEingabe_prüfen.Enabled = True) And locConnection.State = ConnectionState.Open Then
            Call nächstes_Abfragedatum_bestimmen()
        End If
        btnEingabe_prüfen.Enabled = False
        btnVokabeln_einlesen.Enabled = True
        btnVokabeln_einlesen.Text = "Vokabeln einlesen"
        cbDeutsch.Enabled = True
        pgbFortschritt.Value = 0
        pgbFortschritt.ToolTipText = ""
        btnAbfrage_abbrechen.Enabled = False
    End Sub

#End Region

#Region "ToolTip"

    ''' <summary>
    ''' Wird ein richtiges Wort im gesperrtem Textfeld gefunden, so wird es als ToolTip angezeigt.
    ''' </summary>
    ''' <param name="Reihe">Reihennummer des Textfeldes angeben.</param>
    ''' <param name="Feld">Bei welchem TextBox muss die ToolTip angezeigt werden.</param>
    Public Sub ToolTip_Richtig(ByVal Reihe As Byte, ByVal Feld As TextBox)
        ' The stored correct answer appears only for a wrong row that has been locked, and only
        ' while a run is in progress.
        If Richtig(Reihe) = False And Feld.ReadOnly And btnAbfrage_abbrechen.Enabled Then
            ToolTip.Show(Vorgabe_Sicherung(Reihe), Feld)
        End If
    End Sub

#End Region

#Region "Klick Textfeld"

    'Click:

    Private Sub txtEng1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng1.Click
        ' Text_markieren holds one flag per box: 0 to 9 for the English rows and 10 to 19 for the
        ' German rows. Enter sets the flag, so the first click reselects the text that the click's
        ' caret placement would otherwise deselect, and then clears it.
        If Text_markieren(0) = True Then
            txtEng1.SelectAll()
            Text_markieren(0) = False
        End If
    End Sub

    Private Sub txtEng2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng2.Click
        If Text_markieren(1) = True Then
            txtEng2.SelectAll()
            Text_markieren(1) = False
        End If
    End Sub

    Private Sub txtEng3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng3.Click
        If Text_markieren(2) = True Then
            txtEng3.SelectAll()
            Text_markieren(2) = False
        End If
    End Sub

    Private Sub txtEng4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng4.Click
        If Text_markieren(3) = True Then
            txtEng4.SelectAll()
            Text_markieren(3) = False
        End If
    End Sub

    Private Sub txtEng5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng5.Click
        If Text_markieren(4) = True Then
            txtEng5.SelectAll()
            Text_markieren(4) = False
        End If
    End Sub

    Private Sub txtEng6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng6.Click
        If Text_markieren(5) = True Then
            txtEng6.SelectAll()
            Text_markieren(5) = False
        End If
    End Sub

    Private Sub txtEng7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng7.Click
        If Text_markieren(6) = True Then
            txtEng7.SelectAll()
            Text_markieren(6) = False
        End If
    End Sub

    Private Sub txtEng8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng8.Click
        If Text_markieren(7) = True Then
            txtEng8.SelectAll()
            Text_markieren(7) = False
        End If
    End Sub

    Private Sub txtEng9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng9.Click
        If Text_markieren(8) = True Then
            txtEng9.SelectAll()
            Text_markieren(8) = False
        End If
    End Sub

    Private Sub txtEng10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng10.Click
        If Text_markieren(9) = True Then
            txtEng10.SelectAll()
            Text_markieren(9) = False
        End If
    End Sub

    ''' <summary>
    ''' German boxes use flags 10 to 19, that is, row number plus 10.
    ''' </summary>
    Private Sub txtDeu1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu1.Click
        If Text_markieren(10) = True Then
            txtDeu1.SelectAll()
            Text_markieren(10) = False
        End If
    End Sub

    Private Sub txtDeu2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu2.Click
        If Text_markieren(11) = True Then
            txtDeu2.SelectAll()
            Text_markieren(11) = False
        End If
    End Sub

    Private Sub txtDeu3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu3.Click
        If Text_markieren(12) = True Then
            txtDeu3.SelectAll()
            Text_markieren(12) = False
        End If
    End Sub

    Private Sub txtDeu4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu4.Click
        If Text_markieren(13) = True Then
            txtDeu4.SelectAll()
            Text_markieren(13) = False
        End If
    End Sub

    Private Sub txtDeu5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu5.Click
        If Text_markieren(14) = True Then
            txtDeu5.SelectAll()
            Text_markieren(14) = False
        End If
    End Sub

    Private Sub txtDeu6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu6.Click
        If Text_markieren(15) = True Then
            txtDeu6.SelectAll()
            Text_markieren(15) = False
        End If
    End Sub

    Private Sub txtDeu7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu7.Click
        If Text_markieren(16) = True Then
            txtDeu7.SelectAll()
            Text_markieren(16) = False
        End If
    End Sub

    Private Sub txtDeu8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu8.Click
        If Text_markieren(17) = True Then
            txtDeu8.SelectAll()
            Text_markieren(17) = False
        End If
    End Sub

    Private Sub txtDeu9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu9.Click
        If Text_markieren(18) = True Then
            txtDeu9.SelectAll()
            Text_markieren(18) = False
        End If
    End Sub

    Private Sub txtDeu10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu10.Click
        If Text_markieren(19) = True Then
            txtDeu10.SelectAll()
            Text_markieren(19) = False
        End If
    End Sub

    'Enter:

    Private Sub txtEng1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng1.Enter
        ' A red, editable box holds a wrong answer. Entering it restores the normal colour and
        ' selects the text so it can be overwritten, and flags the following click to keep that
        ' selection.
        If txtEng1.BackColor = Color.Red And txtEng1.ReadOnly = False Then
            txtEng1.BackColor = System.Drawing.SystemColors.Window
            txtEng1.SelectAll()
            Text_markieren(0) = True
        End If
        ' The tooltip check runs on every entry, not just for red boxes.
        ToolTip_Richtig(0, txtEng1)
    End Sub

    Private Sub txtEng2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng2.Enter
        If txtEng2.BackColor = Color.Red And txtEng2.ReadOnly = False Then
            txtEng2.BackColor = System.Drawing.SystemColors.Window
            txtEng2.SelectAll()
            Text_markieren(1) = True
        End If
        ToolTip_Richtig(1, txtEng2)
    End Sub

    Private Sub txtEng3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng3.Enter
        If txtEng3.BackColor = Color.Red And txtEng3.ReadOnly = False Then
            txtEng3.BackColor = System.Drawing.SystemColors.Window
            txtEng3.SelectAll()
            Text_markieren(2) = True
        End If
        ToolTip_Richtig(2, txtEng3)
    End Sub

    Private Sub txtEng4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng4.Enter
        If txtEng4.BackColor = Color.Red And txtEng4.ReadOnly = False Then
            txtEng4.BackColor = System.Drawing.SystemColors.Window
            txtEng4.SelectAll()
            Text_markieren(3) = True
        End If
        ToolTip_Richtig(3, txtEng4)
    End Sub

    Private Sub txtEng5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng5.Enter
        If txtEng5.BackColor = Color.Red And txtEng5.ReadOnly = False Then
            txtEng5.BackColor = System.Drawing.SystemColors.Window
            txtEng5.SelectAll()
            Text_markieren(4) = True
        End If
        ToolTip_Richtig(4, txtEng5)
    End Sub

    Private Sub txtEng6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng6.Enter
        If txtEng6.BackColor = Color.Red And txtEng6.ReadOnly = False Then
            txtEng6.BackColor = System.Drawing.SystemColors.Window
            txtEng6.SelectAll()
            Text_markieren(5) = True
        End If
        ToolTip_Richtig(5, txtEng6)
    End Sub

    Private Sub txtEng7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng7.Enter
        If txtEng7.BackColor = Color.Red And txtEng7.ReadOnly = False Then
            txtEng7.BackColor = System.Drawing.SystemColors.Window
            txtEng7.SelectAll()
            Text_markieren(6) = True
        End If
        ToolTip_Richtig(6, txtEng7)
    End Sub

    Private Sub txtEng8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng8.Enter
        If txtEng8.BackColor = Color.Red And txtEng8.ReadOnly = False Then
            txtEng8.BackColor = System.Drawing.SystemColors.Window
            txtEng8.SelectAll()
            Text_markieren(7) = True
        End If
        ToolTip_Richtig(7, txtEng8)
    End Sub

    Private Sub txtEng9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng9.Enter
        If txtEng9.BackColor = Color.Red And txtEng9.ReadOnly = False Then
            txtEng9.BackColor = System.Drawing.SystemColors.Window
            txtEng9.SelectAll()
            Text_markieren(8) = True
        End If
        ToolTip_Richtig(8, txtEng9)
    End Sub

    Private Sub txtEng10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng10.Enter
        If txtEng10.BackColor = Color.Red And txtEng10.ReadOnly = False Then
            txtEng10.BackColor = System.Drawing.SystemColors.Window
            txtEng10.SelectAll()
            Text_markieren(9) = True
        End If
        ToolTip_Richtig(9, txtEng10)
    End Sub

    Private Sub txtDeu1_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu1.Enter
        If txtDeu1.BackColor = Color.Red And txtDeu1.ReadOnly = False Then
            txtDeu1.BackColor = System.Drawing.SystemColors.Window
            txtDeu1.SelectAll()
            Text_markieren(10) = True
        End If
        ' The flag index is 10 for this German box, but ToolTip_Richtig gets row 0, because
        ' Richtig and Vorgabe_Sicherung are indexed by row, 0 to 9.
        ToolTip_Richtig(0, txtDeu1)
    End Sub

#End Region

End Class
