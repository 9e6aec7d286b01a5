Imports System.IO
Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>Tastenkombinationen, Erinnerung, Infobereich, Hilfe, Info und Beenden.</summary>
<Collection("Programm")>
Public Class HauptfensterTests
    Inherits Programmtest

    ''' <summary>
    ''' Sends one key event to a named handler. The sender is passed in because the recording
    ''' handlers receive the text field rather than the form.
    ''' </summary>
    Private Shared Sub Taste(ByVal Formular As Object, ByVal Handler As String, ByVal Sender As Object, ByVal Taste As Keys)
        Aufrufen(Formular, Handler, Sender, New KeyEventArgs(Taste))
    End Sub

    ''' <summary>Ein fälliges Wort in Fach 0; die Erinnerung kommt ohne Verspätung und ohne Ton.</summary>
    Private Shared Sub Fällige_Erinnerung_ohne_Ton()
        Wort(Neue_Datenbank(), "house", "Haus", 0)
        MySettings.Default.numErinnerungsverspätung = 0
        MySettings.Default.cbSounds_abspielen = False
    End Sub

    ''' <summary>
    ''' Records a new combination into one field, then tries one that is already taken. Only the
    ''' free one is saved.
    ''' </summary>
    <Fact>
    Public Sub Tastenkombinationen_nehmen_neue_auf_und_weisen_doppelte_ab()
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      Bei_Dialog(Of Tastenkombinationen)(
                          Sub(t)
                              ' Scan7 starts recording into field 7. The test feeds each key both
                              ' to the dialog's KeyDown and to the field's KeyDown.
                              Klicken(t, "Scan7_Click")
                              For Each k As Keys In New Keys() {Keys.ControlKey, Keys.Q}
                                  Taste(t, "Tastenkombinationen_KeyDown", t, k)
                                  Taste(t, "txtComb7_KeyDown", t.txtComb7, k)
                              Next
                              ' Releasing the letter ends the recording, and the held Ctrl plus
                              ' the letter give the text Strg + Q.
                              Taste(t, "txtComb7_KeyUp", t.txtComb7, Keys.Q)
                              Assert.Equal("Strg + Q", t.txtComb7.Text)
                              ' Strg + Shift + E gehört schon zu den Einstellungen: die alte Kombination bleibt.
                              Klicken(t, "Scan0_Click")
                              ' The OK button stays disabled while a recording runs, so a
                              ' half-recorded combination cannot be saved.
                              Assert.False(t.btnOK.Enabled)
                              ' Mit Enter auf der Schaltfläche begonnen: das Loslassen von Enter im Feld beendet die Aufnahme nicht.
                              Taste(t, "txtComb0_KeyUp", t.txtComb0, Keys.Enter)
                              Assert.False(t.btnOK.Enabled)
                              For Each k As Keys In New Keys() {Keys.ControlKey, Keys.ShiftKey, Keys.E}
                                  Taste(t, "Tastenkombinationen_KeyDown", t, k)
                                  Taste(t, "txtComb0_KeyDown", t.txtComb0, k)
                              Next
                              Taste(t, "txtComb0_KeyUp", t.txtComb0, Keys.E)
                              Assert.Equal("Strg + Shift + O", t.txtComb0.Text)
                              ' OK stores the fields in the settings. The asserts after the UI
                              ' work show that field 7 feeds Programm_beenden and field 0 feeds
                              ' Vokabelliste_öffnen.
                              Klicken(t, "btnOK_Click")
                          End Sub)
                      Klicken(f, "TastenkombinationenToolStripMenuItem_Click")
                  End Sub)
        Assert.Equal("Strg + Q", MySettings.Default.Programm_beenden)
        Assert.Equal("Strg + Shift + O", MySettings.Default.Vokabelliste_öffnen)
    End Sub

    ''' <summary>Strg + Shift + Buchstabe, wie ein echter Tastendruck: gehaltene Umschalttasten stehen in den Tastendaten.</summary>
    Private Shared Sub Strg_Shift(ByVal f As Form1, ByVal Buchstabe As Keys)
        ' Each later key carries the flags of the modifiers already held: ControlKey with Control,
        ' ShiftKey with Shift and Control, and the letter with both.
        For Each k As Keys In New Keys() {Keys.ControlKey Or Keys.Control, Keys.ShiftKey Or Keys.Shift Or Keys.Control, Buchstabe Or Keys.Shift Or Keys.Control}
            Taste(f, "Form1_KeyDown", f, k)
        Next
        ' The combination is evaluated on KeyUp of the letter, which also carries both modifier
        ' flags.
        Taste(f, "Form1_KeyUp", f, Buchstabe Or Keys.Shift Or Keys.Control)
    End Sub

    ''' <summary>
    ''' Saved shortcuts act on the main window only while their button is available. The test checks
    ''' the German box with a single check and ends with F1.
    ''' </summary>
    <Fact>
    Public Sub Gespeicherte_Tastenkombination_und_F1_wirken_im_Hauptfenster()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 0)
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      ' According to the assert, Strg + Shift + C checks the German direction box.
                      Strg_Shift(f, Keys.C)
                      Assert.True(f.cbDeutsch.Checked)
                      ' Ohne Buchstaben ist es keine Kombination.
                      Taste(f, "Form1_KeyDown", f, Keys.ControlKey Or Keys.Control)
                      ' Releasing Ctrl with no letter pressed leaves the box as it was.
                      Taste(f, "Form1_KeyUp", f, Keys.ControlKey)
                      Assert.True(f.cbDeutsch.Checked)
                      ' Eine Kombination wirkt nur, solange ihre Schaltfläche frei ist: während der Abfrage
                      ' wechselt die Richtung nicht und das ungeprüfte Paket bleibt; geprüft wird einmal.
                      Strg_Shift(f, Keys.V)
                      ' After V the first English field shows the word, so a query is now running.
                      Assert.Equal("house", f.txtEng1.Text)
                      Strg_Shift(f, Keys.C)
                      Strg_Shift(f, Keys.V)
                      Assert.True(f.cbDeutsch.Checked)
                      ' The correct German answer is typed before the check shortcut.
                      f.txtDeu1.Text = "Haus"
                      Strg_Shift(f, Keys.P)
                      ' P is pressed twice, but Fach_De is 1 at the end, so the answer was checked
                      ' only once.
                      Strg_Shift(f, Keys.P)
                      Strg_Shift(f, Keys.A)
                      Assert.Equal("Haus", f.txtDeu1.Text)
                      ' F1 goes through the main window's KeyDown handler.
                      Taste(f, "Form1_KeyDown", f, Keys.F1)
                  End Sub)
        ' F1 übergibt die Hilfe an xdg-open; ein Fehler käme als Meldung.
        Assert.Equal(New String() {"Alle Vokabeln abgefragt."}, Meldungen)
        ' Sql returns rows of cells. The single word rose from Fach_De 0 to 1.
        Assert.Equal("1", Sql(Datei, "SELECT Fach_De FROM Vokabeln")(0)(0))
    End Sub

    <Fact>
    Public Sub Hilfe_meldet_eine_fehlende_Hilfedatei()
        ' The Hilfe folder beside the program is renamed so that the help handler finds nothing.
        ' Finally restores it even if the UI work throws, so later tests still have it.
        Dim Hilfe As String = Path.Combine(My.Application.Info.DirectoryPath, "Hilfe")
        Directory.Move(Hilfe, Hilfe & ".weg")
        Try
            Ausführen(Sub() Klicken(MyProject.Forms.Form1, "HilfeToolStripMenuItem2_Click"))
        Finally
            Directory.Move(Hilfe & ".weg", Hilfe)
        End Try
        Assert.Equal(New String() {"Keine Hilfsdateien gefunden."}, Meldungen)
    End Sub

    <Fact>
    Public Sub Info_zeigt_Titel_Produkt_Version_und_Beschreibung()
        Ausführen(Sub()
                      ' Registered before the menu click, which shows the box modally until the
                      ' handler clicks OK.
                      Bei_Dialog(Of AboutBox)(Sub(a)
                                                  With My.Application.Info
                                                      Assert.Equal("Info über " & .Title, a.Text)
                                                      Assert.Equal(.ProductName, a.LabelProductName.Text)
                                                      ' Only the major version is fixed, and the rest of
                                                      ' the label may vary.
                                                      Assert.StartsWith("Version " & .Version.Major, a.LabelVersion.Text)
                                                      Assert.Equal(.Copyright, a.LabelCopyright.Text)
                                                      Assert.Equal(.CompanyName, a.LabelCompanyName.Text)
                                                      Assert.Equal(.Description, a.TextBoxDescription.Text)
                                                  End With
                                                  Klicken(a, "OKButton_Click")
                                              End Sub)
                      Klicken(MyProject.Forms.Form1, "InfoToolStripMenuItem_Click")
                  End Sub)
        ' Im Programm selbst stammen die Texte aus seinen eigenen Angaben.
        Dim Programm As New ApplicationServices.AssemblyInfo(GetType(Form1).Assembly)
        Assert.Equal("Englisch Vokabel Lernprogramm", Programm.Title)
        Assert.Equal("Englisch Vokabel Lernprogramm", Programm.ProductName)
        Assert.Equal("1.0.0.0", Programm.Version.ToString())
        Assert.StartsWith("Vokabeltrainer", Programm.Description)
    End Sub

    <Fact>
    Public Sub Erinnerung_startet_die_Abfrage_in_der_fälligen_Richtung()
        Fällige_Erinnerung_ohne_Ton()
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      ' The timer is stopped so that only the explicit Timer_Tick calls drive the
                      ' reminder, one step at a time.
                      f.Timer.Enabled = False
                      f.Hide()
                      ' The tick below opens this dialog modally and returns only after the
                      ' handler has chosen to start the query.
                      Bei_Dialog(Of Abfrage_bereit)(Sub(d) Klicken(d, "btnAbfrage_starten_Click"))
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Assert.True(f.Visible)
                      Assert.Contains("De: Vokabeln stehen zur Abfrage bereit.", f.NotifyIcon.BalloonTipText)
                      ' Beide Richtungen sind fällig; Deutsch wird als letzte geprüft.
                      Assert.True(f.cbDeutsch.Checked)
                      ' The button text "weiter" together with the shown word means the query has
                      ' begun.
                      Assert.Equal("weiter", f.btnVokabeln_einlesen.Text)
                      Assert.Equal("house", f.txtEng1.Text)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Jetzt_nicht_erinnert_später_oder_nicht_mehr_und_die_Verspätung_schiebt_auf()
        Fällige_Erinnerung_ohne_Ton()
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      f.Timer.Enabled = False
                      f.Hide()
                      For Each Erneut As Boolean In New Boolean() {True, False}
                          ' GongTimer is a Short, so the literal must be 0S, because
                          ' FieldInfo.SetValue does not widen a boxed Integer.
                          Feld_setzen(f, "GongTimer", 0S)
                          ' Copied to a local so that the dialog lambda, which runs during the
                          ' tick, captures this pass's value.
                          Dim Wert As Boolean = Erneut
                          Bei_Dialog(Of Abfrage_bereit)(Sub(d)
                                                            d.cbErneut_erinnern.Checked = Wert
                                                            Klicken(d, "btnAbfrage_nicht_starten_Click")
                                                        End Sub)
                          Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                          ' Declining keeps the window hidden.
                          Assert.False(f.Visible)
                          ' Mit Haken kommt die Erinnerung nach etwa 300 Takten wieder, ohne Haken nicht mehr.
                          Assert.Equal(If(Erneut, 299S, 10000S), Feld(f, "GongTimer"))
                      Next
                      ' The unchecked box from the last pass was saved to the settings.
                      Assert.False(MySettings.Default.cbErneut_erinnern)

                      ' Fünf Minuten Erinnerungsverspätung: das gerade fällige Wort meldet sich noch nicht.
                      Feld_setzen(f, "GongTimer", 0S)
                      ' The value must be a TimeSpan to match the field type, just as GongTimer
                      ' needs a Short.
                      Feld_setzen(f, "Erinnerungsverspätung", TimeSpan.FromMinutes(5))
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      ' No dialog handler is registered here, so a reminder dialog would make
                      ' Ausführen time out after 60 seconds. GongTimer also stays 0.
                      Assert.Equal(0S, Feld(f, "GongTimer"))
                  End Sub)
    End Sub

    <Fact>
    Public Sub Ein_fehlender_Gong_meldet_den_Soundfehler()
        Dim Datei As String = Neue_Datenbank()
        Wort(Datei, "house", "Haus", 0)
        MySettings.Default.numErinnerungsverspätung = 0
        Dim Gong As String = Path.Combine(My.Application.Info.DirectoryPath, "Gong.wav")
        ' The sound file is renamed so that the gong fails. Finally puts it back for later tests
        ' even when an assert fails.
        File.Move(Gong, Gong & ".weg")
        Try
            Ausführen(Sub()
                          Dim f As Form1 = Verbundenes_Hauptfenster()
                          f.Timer.Enabled = False
                          f.Hide()
                          Bei_Dialog(Of Abfrage_bereit)(Sub(d) Klicken(d, "btnAbfrage_nicht_starten_Click"))
                          Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                          ' Nach dem Dialog wird der Gong wieder versucht.
                          Assert.False(CBool(Feld(f, "Soundfehler")))
                      End Sub)
        Finally
            File.Move(Gong & ".weg", Gong)
        End Try
        ' StartsWith is used because the message continues after this sentence.
        Assert.StartsWith("Erinnerungssound konnte nicht abgespielt werden.", Meldungen(0))
    End Sub

    <Fact>
    Public Sub Infobereich_zeigt_den_nächsten_Termin_und_öffnet_das_Fenster()
        Dim Datei As String = Neue_Datenbank()
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      ' A left single click, with the remaining event arguments zero, fills the
                      ' balloon with the next dates.
                      Aufrufen(f, "NotifyIcon_MouseClick", f.NotifyIcon, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                      ' The two directions appear with En first, joined by a bare line feed.
                      Assert.Equal("En: Kein Termin vorhanden." & vbLf & "De: Kein Termin vorhanden.", f.NotifyIcon.BalloonTipText)
                  End Sub)
        ' Fach 1, gerade abgefragt: fällig nach dem Abstand von 30 Minuten; dazu 5 Minuten Erinnerungsverspätung.
        Wort(Datei, "house", "Haus", 1, Tage_her:=0)
        Ausführen(Sub()
                      ' This is the same default instance as before, because nothing was reset
                      ' within the test.
                      Dim f As Form1 = MyProject.Forms.Form1
                      ' The word was written straight into the database, so the next dates are
                      ' recomputed before the click.
                      f.nächstes_Abfragedatum_bestimmen()
                      Aufrufen(f, "NotifyIcon_MouseClick", f.NotifyIcon, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
                      Assert.StartsWith("En: Nächste Abfrage in 0d 0h 34min", f.NotifyIcon.BalloonTipText)
                      Assert.Contains("De: Nächste Abfrage in 0d 0h 34min", f.NotifyIcon.BalloonTipText)
                      f.Hide()
                      ' A double-click on the tray icon shows the hidden window.
                      Klicken(f, "NotifyIcon_DoubleClick")
                      Assert.True(f.Visible)
                      f.WindowState = FormWindowState.Minimized
                      f.Hide()
                      ' The tray menu's open item both shows the window and restores it from
                      ' minimized to Normal.
                      Klicken(f, "tsmiÖffnen_Click")
                      Assert.True(f.Visible)
                      Assert.Equal(FormWindowState.Normal, f.WindowState)
                  End Sub)
    End Sub

    <Fact>
    Public Sub Beenden_wartet_auf_offene_Fenster_endet_auch_bei_offener_Erinnerung_und_behält_den_Erinnerungsschalter()
        Fällige_Erinnerung_ohne_Ton()
        ' Kept outside the UI work so that it can be disposed on a fresh UI thread after the
        ' program has ended.
        Dim Beendet As Form1 = Nothing
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Beendet = f
                      f.Timer.Enabled = False
                      ' With the vocabulary list open, Beenden only shows a message and the window
                      ' stays.
                      Klicken(f, "VokabellisteBearbeitenToolStripMenuItem_Click")
                      Klicken(f, "tsmiBeenden_Click")
                      Assert.Equal(New String() {"Schließen Sie bitte zuerst alle geöffneten Fenster."}, Meldungen)
                      Assert.True(f.Visible)
                      MyProject.Forms.Vokabelliste.Close()
                      ' The reference is kept so that the same connection object can be checked
                      ' after ending.
                      Dim Verbindung As SqlClient.SqlConnection = f.locConnection
                      ' Im Infobereich, während die Erinnerung wartet: Erinnerung aus, dann Beenden.
                      f.Hide()
                      Bei_Dialog(Of Abfrage_bereit)(Sub(d)
                                                        ' Both menu clicks run while the reminder dialog is
                                                        ' modal, which is the case under test.
                                                        Klicken(f, "tsmiErinnerung_Click")
                                                        Klicken(f, "tsmiBeenden_Click")
                                                    End Sub)
                      ' The tick that opens the reminder returns only after the handler has run
                      ' and the program has ended.
                      Aufrufen(f, "Timer_Tick", f.Timer, EventArgs.Empty)
                      Assert.Equal(ConnectionState.Closed, Verbindung.State)
                      Assert.False(f.NotifyIcon.Visible)
                  End Sub)
        Assert.Equal("Erinnerung Aus", MySettings.Default.tsmiErinnerung)
        ' Ending calls Application.Exit, which stops the UI thread, and this call waits up to ten
        ' seconds for that.
        Auf_Programmende_warten()
        ' Das beendete Fenster gibt sein Symbol im Infobereich frei, solange die Anzeige noch läuft.
        Ausführen(Sub() Beendet.Dispose())
        ' Beim nächsten Start steht der Schalter wieder so.
        Ausführen(Sub()
                      ' Ausführen starts a new UI thread because the old one has ended. The
                      ' default instance is a new Form1, since the old one was disposed.
                      Dim f As Form1 = MyProject.Forms.Form1
                      f.Show()
                      ' After Show, the menu text follows the saved setting.
                      Assert.Equal("Erinnerung Aus", f.tsmiErinnerung.Text)
                  End Sub)
    End Sub
End Class
