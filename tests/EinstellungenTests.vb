Imports System.IO
Imports Microsoft.Win32
Imports Englisch_Vokabel_Lernprogramm.My

''' <summary>Einstellungen, Autostart und Start im Hintergrund.</summary>
<Collection("Programm")>
Public Class EinstellungenTests
    Inherits Programmtest

    ''' <summary>
    ''' Reads the dialog's defaults, changes several values, confirms with OK, then checks the
    ''' running window and the settings reloaded from storage.
    ''' </summary>
    <Fact>
    Public Sub OK_speichert_die_Einstellungen_und_sie_gelten()
        Neue_Datenbank()
        MySettings.Default.Datenbankdatei = False
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      ' The handler must be registered before the menu click below. That click
                      ' shows the dialog modally and returns only after the handler, run from the
                      ' UI timer, has pressed OK.
                      Bei_Dialog(Of Einstellungen)(Sub(e)
                                                       ' Expects the default of 30 because the base class
                                                       ' constructor resets all settings before each test.
                                                       Assert.Equal("30", e.txt01.Text)
                                                       e.txt01.Text = "45"
                                                       e.cmb01.SelectedIndex = 1
                                                       e.numPaketgröße.Value = 20
                                                       ' A value of 2 here should reach the main window as
                                                       ' a TimeSpan of two minutes, checked once the dialog
                                                       ' has closed.
                                                       e.numErinnerungsverspätung.Value = 2
                                                       e.cmbFalsche_Vokabel.SelectedIndex = 1
                                                       e.cbSounds_abspielen.Checked = False
                                                       Klicken(e, "OK_Button_Click")
                                                   End Sub)
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                      ' Feld reads the field by reflection, so TimeSpan.FromMinutes(2) matches
                      ' only if OK handed the new delay to the window in minutes.
                      Assert.Equal(TimeSpan.FromMinutes(2), Feld(f, "Erinnerungsverspätung"))
                  End Sub)
        ' Nach einem Neustart (neu gelesen) gelten die gespeicherten Werte.
        MySettings.Default.Reload()
        ' The typed text "45" comes back as the UShort 45, and the combo indices come back as
        ' Bytes. The literals carry those types so that Assert.Equal compares like with like.
        Assert.Equal(45US, MySettings.Default.Abstand01)
        Assert.Equal(CByte(1), MySettings.Default.cmb01)
        Assert.Equal(CByte(20), MySettings.Default.numPaketgröße)
        Assert.Equal(CByte(1), MySettings.Default.cmbFalsche_Vokabel)
        Assert.False(MySettings.Default.cbSounds_abspielen)
        ' Werte, die der Dialog nicht ändert, bleiben erhalten.
        Assert.Equal("Erinnerung Ein", MySettings.Default.tsmiErinnerung)
        Assert.Equal("LWin + Q", MySettings.Default.Programm_beenden)
        Assert.True(MySettings.Default.cbErneut_erinnern)
    End Sub

    ''' <summary>
    ''' The defaults button restores field values. OK rejects a missing file, a file that is not
    ''' *.mdf and a non-numeric learning interval, and the connection switches only after a valid
    ''' entry.
    ''' </summary>
    <Fact>
    Public Sub Standardeinstellungen_und_Prüfung_einer_anderen_Datenbankdatei()
        Dim Erste As String = Neue_Datenbank()
        Dim Andere As String = Neue_Datenbank()
        ' The first database starts as the stored path, so the later switch to the other one shows
        ' in the connection string.
        MySettings.Default.Datenbankpfad = Erste
        MySettings.Default.Datenbankdatei = False
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Bei_Dialog(Of Einstellungen)(Sub(e)
                                                       e.txt01.Text = "5"
                                                       ' Moved away from its default so that the defaults
                                                       ' button has something to restore, which is index 3.
                                                       e.cmb56.SelectedIndex = 0
                                                       Klicken(e, "btnStandart_Click")
                                                       Assert.Equal("30", e.txt01.Text)
                                                       Assert.Equal(3, e.cmb56.SelectedIndex)
                                                       ' The appended suffix names a path with no file
                                                       ' behind it, which gives the first of the three
                                                       ' expected messages.
                                                       e.txtDatenbankdatei.Text = Andere & ".fehlt"
                                                       Klicken(e, "OK_Button_Click")
                                                       e.txtDatenbankdatei.Text = Path.ChangeExtension(Andere, ".sql")
                                                       ' An empty file with the .sql extension passes the
                                                       ' existence check, so OK fails on the file type
                                                       ' instead and the dialog stays open.
                                                       File.WriteAllText(e.txtDatenbankdatei.Text, "")
                                                       Klicken(e, "OK_Button_Click")
                                                       Assert.True(e.Visible)
                                                       ' Ein Lernabstand ohne Zahl hält den Dialog offen; die neue Datei gilt dann noch nicht.
                                                       e.txt12.Text = "zwei"
                                                       e.txtDatenbankdatei.Text = Andere
                                                       Klicken(e, "OK_Button_Click")
                                                       Assert.True(e.Visible)
                                                       Assert.Contains(Erste, f.locConnection.ConnectionString)
                                                       e.txt12.Text = "2"
                                                       ' With a valid interval and the real database path,
                                                       ' OK succeeds and closes the dialog, which lets the
                                                       ' menu click below return.
                                                       Klicken(e, "OK_Button_Click")
                                                   End Sub)
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                      ' Meldungen holds message box texts in the order they were answered, one for
                      ' each rejected OK.
                      Assert.Equal(New String() {"Die angegebene Datei existiert nicht!", "Die angegebene Datei ist kein *.mdf Datei!",
                                                 "Bitte geben Sie als Lernabstand eine ganze Zahl von 0 bis 65535 ein."}, Meldungen)
                      ' The window has reopened its connection, now on the other file.
                      Assert.Equal(ConnectionState.Open, f.locConnection.State)
                      Assert.Contains(Andere, f.locConnection.ConnectionString)
                  End Sub)
        ' The new path stays in the settings after the UI work has ended.
        Assert.Equal(Andere, MySettings.Default.Datenbankpfad)
    End Sub

    ''' <summary>
    ''' Autostart writes the registry value and sets the start mode. On the next launch the window
    ''' hides itself, and unchecking removes the value again.
    ''' </summary>
    <Fact>
    Public Sub Autostart_schreibt_den_Eintrag_und_startet_im_Hintergrund()
        Neue_Datenbank()
        MySettings.Default.Datenbankdatei = False
        Ausführen(Sub()
                      Dim f As Form1 = Verbundenes_Hauptfenster()
                      Bei_Dialog(Of Einstellungen)(Sub(e)
                                                       e.cbAutostart.Checked = True
                                                       Klicken(e, "OK_Button_Click")
                                                   End Sub)
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                  End Sub)
        Dim Run As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run")
        ' The dialog's OK stored a path ending in the program's executable under the value EVL in
        ' the machine-wide Run key.
        Assert.EndsWith("\Englisch Vokabel Lernprogramm.exe", CStr(Run.GetValue("EVL")))
        ' Enabling autostart also sets the start mode setting that the second half of the test
        ' relies on.
        Assert.True(MySettings.Default.cbStartmodus)

        ' Beim nächsten Start verbirgt sich das Fenster, sobald es gezeigt wird.
        Aufräumen()
        Neue_Datenbank()
        MySettings.Default.Datenbankdatei = False
        ' Aufräumen reset all settings, including this one, so it is set again by hand before the
        ' window is shown.
        MySettings.Default.cbStartmodus = True
        Ausführen(Sub()
                      Dim f As Form1 = MyProject.Forms.Form1
                      f.Show()
                      ' DoEvents lets the window process its pending show messages, after which it
                      ' has hidden itself.
                      System.Windows.Forms.Application.DoEvents()
                      Assert.False(f.Visible)
                      Bei_Dialog(Of Einstellungen)(Sub(e)
                                                       ' Unchecking autostart and confirming removes the
                                                       ' EVL value, which is checked after the UI work.
                                                       e.cbAutostart.Checked = False
                                                       Klicken(e, "OK_Button_Click")
                                                   End Sub)
                      Klicken(f, "EinstellungenToolStripMenuItem_Click")
                  End Sub)
        Assert.Null(Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run").GetValue("EVL"))
    End Sub
End Class
