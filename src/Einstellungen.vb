' Settings dialog: Load copies the stored learning intervals, their units, the package size,
' timeouts, database path and autostart state into the controls, and OK writes them back and
' persists them with My.Settings.Save. A changed database file is first checked by
' Datenbankdatei_prüfen, which the file dialog's FileOk also uses, and then reconnected through
' the connection and controls that Form1 exposes. btnVerbindung opens a connection at once with
' the typed path, without checking or saving it. Autostart_übernehmen adds or removes the Run
' registry value and records the result in cbStartmodus.
Imports Microsoft.Win32
Public Class Einstellungen

    ''' <summary>
    ''' Steps run in order: interval check, database change, storing the settings, autostart, then
    ''' Save. A failed connection only shows a message; the new path stays in My.Settings and the
    ''' remaining settings are still saved.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' An interval that is no number from 0 to 65535 keeps the dialog open, before anything is
        ' applied or saved.
        For Each Abstand As TextBox In New TextBox() {txt01, txt12, txt23, txt34, txt45, txt56}
            ' Passing Nothing discards the parsed value, so this only tests the text: "30" passes,
            ' while "-1", "70000" or empty text fails.
            If Not UShort.TryParse(Abstand.Text, Nothing) Then
                MessageBox.Show("Bitte geben Sie als Lernabstand eine ganze Zahl von 0 bis 65535 ein.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If
        Next
        ' Only a changed path is checked and reconnected; an unchanged path leaves Form1's current
        ' connection as it is.
        If My.Settings.Datenbankpfad <> txtDatenbankdatei.Text Then
            If Datenbankdatei_prüfen(txtDatenbankdatei.Text) Then
                'SQL-Verbindung checken
                My.Settings.Datenbankpfad = txtDatenbankdatei.Text
                ' Closes the existing connection before locConnection is replaced.
                Form1.SQL_Verbindung_beenden()
                Try
                    ' The menu item is disabled while connected and enabled again in the Catch, so
                    ' a reconnect can be started from the main form.
                    Form1.tsmiVerbindung.Enabled = False
                    ' The timeout set in this dialog applies; it is stored further below.
                    Form1.locConnection = New SqlClient.SqlConnection("Data Source=.\SQLEXPRESS;Connect Timeout=" & numTimeout.Value & ";AttachDbFilename=" & My.Settings.Datenbankpfad & ";Integrated Security=True;User Instance=True")
                    Form1.locConnection.Open()
                    Form1.Verbindung_hergestellt()
                    Form1.nächstes_Abfragedatum_bestimmen()
                Catch ex As Exception
                    ' On failure the half-built connection is closed, Form1 is marked disconnected
                    ' and its Timer stops. Unlike btnVerbindung, success here does not start the
                    ' Timer or count SQL_Verbindung up.
                    Form1.tsmiVerbindung.Enabled = True
                    Form1.SQL_Verbindung_beenden()
                    Form1.Verbindung_getrennt()
                    Form1.Timer.Enabled = False
                    MessageBox.Show("Es konnte keine Verbindung zur Datenbank hergestellt werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Datenbankdatei_prüfen has already shown the reason. Leaving here keeps the
                ' dialog open with nothing stored.
                Exit Sub
            End If
        End If

        ' The intervals were checked at the start.
        My.Settings.Abstand01 = CType(txt01.Text, UShort)
        My.Settings.Abstand12 = CType(txt12.Text, UShort)
        My.Settings.Abstand23 = CType(txt23.Text, UShort)
        My.Settings.Abstand34 = CType(txt34.Text, UShort)
        My.Settings.Abstand45 = CType(txt45.Text, UShort)
        My.Settings.Abstand56 = CType(txt56.Text, UShort)

        ' Each unit box is stored as its index and pairs with the interval box of the same suffix.
        ' Load restores it through SelectedIndex.
        My.Settings.cmb01 = CType(cmb01.SelectedIndex, Byte)
        My.Settings.cmb12 = CType(cmb12.SelectedIndex, Byte)
        My.Settings.cmb23 = CType(cmb23.SelectedIndex, Byte)
        My.Settings.cmb34 = CType(cmb34.SelectedIndex, Byte)
        My.Settings.cmb45 = CType(cmb45.SelectedIndex, Byte)
        My.Settings.cmb56 = CType(cmb56.SelectedIndex, Byte)

        My.Settings.cmbFalsche_Vokabel = CType(cmbFalsche_Vokabel.SelectedIndex, Byte)
        My.Settings.cmbNicht_gewusst = CType(cmbNicht_gewusst.SelectedIndex, Byte)

        My.Settings.numPaketgröße = numPaketgröße.Value
        My.Settings.numErinnerungsverspätung = numErinnerungsverspätung.Value
        My.Settings.ConnectTimeout = numTimeout.Value
        My.Settings.Startverzögerung = numStartverzögerung.Value
        ' True means the program-folder option. Load uses it to choose which radio button is
        ' checked.
        My.Settings.Datenbankdatei = rbProgrammverzeichnis.Checked
        My.Settings.cbSounds_abspielen = cbSounds_abspielen.Checked
        My.Settings.cbDynPaketgröße = cbDynPaketgröße.Checked
        My.Settings.numVerbindungsversuche = numAnwahlversuche.Value

        ' The registry is touched only when the checkbox differs from the stored state.
        ' Autostart_übernehmen updates cbStartmodus only on success, so after a failure the next
        ' OK tries again.
        If cbAutostart.Checked <> My.Settings.cbStartmodus Then
            If Autostart_übernehmen() = False Then
                MessageBox.Show("Der Autostarteintrag konnte nicht erstellt werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

        ' Until here only the in-memory settings have changed; Save persists them.
        My.Settings.Save()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel stores nothing, but it does not undo a connection already made with btnVerbindung.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Refills only the six intervals and their units. Nothing is stored until OK.
    ''' </summary>
    Private Sub btnStandart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStandart.Click
        ' The Integer is converted implicitly to the text "30".
        txt01.Text = 30
        cmb01.SelectedIndex = 0
        txt12.Text = 2
        cmb12.SelectedIndex = 1
        txt23.Text = 1
        cmb23.SelectedIndex = 2
        txt34.Text = 7
        cmb34.SelectedIndex = 2
        txt45.Text = 1
        cmb45.SelectedIndex = 3
        txt56.Text = 6
        cmb56.SelectedIndex = 3
    End Sub

    Private Sub Einstellungen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txt01.Text = CStr(My.Settings.Abstand01)
        txt12.Text = CStr(My.Settings.Abstand12)
        txt23.Text = CStr(My.Settings.Abstand23)
        txt34.Text = CStr(My.Settings.Abstand34)
        txt45.Text = CStr(My.Settings.Abstand45)
        txt56.Text = CStr(My.Settings.Abstand56)


        ' A stored index outside the box's items raises ArgumentOutOfRangeException.
        cmb01.SelectedIndex = My.Settings.cmb01
        cmb12.SelectedIndex = My.Settings.cmb12
        cmb23.SelectedIndex = My.Settings.cmb23
        cmb34.SelectedIndex = My.Settings.cmb34
        cmb45.SelectedIndex = My.Settings.cmb45
        cmb56.SelectedIndex = My.Settings.cmb56

        cmbFalsche_Vokabel.SelectedIndex = My.Settings.cmbFalsche_Vokabel
        cmbNicht_gewusst.SelectedIndex = My.Settings.cmbNicht_gewusst

        ' A NumericUpDown raises ArgumentOutOfRangeException for a stored value outside its
        ' Minimum and Maximum.
        numPaketgröße.Value = My.Settings.numPaketgröße
        numErinnerungsverspätung.Value = My.Settings.numErinnerungsverspätung
        cbAutostart.Checked = My.Settings.cbStartmodus
        numTimeout.Value = My.Settings.ConnectTimeout
        numStartverzögerung.Value = My.Settings.Startverzögerung
        ' If checking rbProgrammverzeichnis below changes its state, its CheckedChanged handler
        ' replaces this text with the program-folder path.
        txtDatenbankdatei.Text = My.Settings.Datenbankpfad
        cbSounds_abspielen.Checked = My.Settings.cbSounds_abspielen
        If My.Settings.Datenbankdatei Then
            rbProgrammverzeichnis.Checked = True
        Else
            rbAndere.Checked = True
        End If
        cbDynPaketgröße.Checked = My.Settings.cbDynPaketgröße
        numAnwahlversuche.Value = My.Settings.numVerbindungsversuche
    End Sub

    ''' <summary>
    ''' Connects at once with the typed path and the dialog's timeout. The path is neither checked
    ''' by Datenbankdatei_prüfen nor saved. Success counts SQL_Verbindung up, clears Verzögern and
    ''' starts Form1's Timer.
    ''' </summary>
    Private Sub btnVerbindung_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerbindung.Click
        Try

            Form1.tsmiVerbindung.Enabled = False
            ' An open connection is closed before it is replaced.
            Form1.SQL_Verbindung_beenden()
            Form1.locConnection = New SqlClient.SqlConnection("Data Source=.\SQLEXPRESS;Connect Timeout=" & numTimeout.Value & ";AttachDbFilename=" & txtDatenbankdatei.Text & ";Integrated Security=True;User Instance=True")
            Form1.locConnection.Open()
            Form1.Verbindung_hergestellt()
            Form1.nächstes_Abfragedatum_bestimmen()
            Form1.SQL_Verbindung += 1
            Form1.Verzögern = False
            Form1.Timer.Enabled = True
        Catch ex As SqlClient.SqlException
            Form1.tsmiVerbindung.Enabled = True
            Form1.Timer.Enabled = False
            Form1.SQL_Verbindung_beenden()
            MessageBox.Show("Es konnte keine Verbindung zur Datenbank hergestellt werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub btnDatenbank_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDatenbank.Click
        ' "Alle Dateien" lets other files be shown, but FileOk rejects any file without the .mdf
        ' extension.
        ofdDatenbank.Filter = "Datenbankdatei(*.mdf)|*.mdf|Alle Dateien|*.*"
        ' The start folder and file name come from the saved path, not from the text box.
        ofdDatenbank.InitialDirectory = IO.Path.GetDirectoryName(My.Settings.Datenbankpfad)
        ofdDatenbank.FileName = IO.Path.GetFileName(My.Settings.Datenbankpfad)
        If ofdDatenbank.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDatenbankdatei.Text = ofdDatenbank.FileName
        End If
    End Sub

    ''' <summary>
    ''' This option pins the file to Vokabelliste.mdf beside the program, so browsing and editing
    ''' are disabled.
    ''' </summary>
    Private Sub rbProgrammverzeichnis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbProgrammverzeichnis.CheckedChanged
        If rbProgrammverzeichnis.Checked = True Then
            btnDatenbank.Enabled = False

            txtDatenbankdatei.Text = My.Application.Info.DirectoryPath & "\Vokabelliste.mdf"
            txtDatenbankdatei.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' The text is left unchanged, so the last path stays and can be edited.
    ''' </summary>
    Private Sub rbAndere_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAndere.CheckedChanged
        If rbAndere.Checked = True Then
            btnDatenbank.Enabled = True
            txtDatenbankdatei.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Checks run in order: empty, existing, extension. The first that fails shows its message and
    ''' returns False. Because the extension is lowercased, "Liste.MDF" passes.
    ''' </summary>
    Public Function Datenbankdatei_prüfen(ByVal Datei As String) As Boolean
        'prüfen ob Datei angegeben, vorhanden und eine *.mdf Datei ist
        If Datei = "" Then
            MessageBox.Show("Es wurde keine Datenbankdatei angegeben!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf IO.File.Exists(Datei) = False Then
            MessageBox.Show("Die angegebene Datei existiert nicht!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        ElseIf IO.Path.GetExtension(Datei).ToLower <> ".mdf" Then
            MessageBox.Show("Die angegebene Datei ist kein *.mdf Datei!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Else
            Return True
        End If

    End Function

    ''' <summary>
    ''' Cancelling keeps the file dialog open so that another file can be picked.
    ''' </summary>
    Private Sub ofdDatenbank_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ofdDatenbank.FileOk
        If Datenbankdatei_prüfen(ofdDatenbank.FileName) = False Then e.Cancel = True
    End Sub

    ''' <summary>
    ''' Adds or removes the "EVL" value in the machine-wide Run key, matching the checkbox. It
    ''' returns True only after the change has been written.
    ''' </summary>
    Public Function Autostart_übernehmen() As Boolean
        ' OpenSubKey returns Nothing if the Run key is missing, and throws for a user who may not
        ' write the machine-wide key. Both cases are reported as failure.
        Dim regKey As RegistryKey
        Try
            regKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
        Catch ex As Exception
            Return False
        End Try


        If regKey Is Nothing Then
            Return False
        End If

        If cbAutostart.Checked Then
            ' Points at the program file in the application folder.
            regKey.SetValue("EVL", My.Application.Info.DirectoryPath & "\Englisch Vokabel Lernprogramm.exe")
        Else
            ' A missing "EVL" is not an error. The name must match the one set above.
            regKey.DeleteValue("EVL", False)
        End If

        regKey.Close()

        ' Stored only after the registry change, so the comparison in OK_Button_Click reflects
        ' what was actually written.
        My.Settings.cbStartmodus = cbAutostart.Checked

        Return True

    End Function

End Class
