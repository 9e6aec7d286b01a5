' Handles focus changes on the form's vocabulary text boxes, the menu commands, and the connection
' to a SQL Server Express database file. Enter and Leave handlers share the Text_markieren flag
' array: English boxes use indices 0 to 9 and German boxes 10 to 19. The vocabulary list and
' parts-of-speech menu items work only while locConnection is open. A successful connect updates
' the status controls through Verbindung_hergestellt and then starts the timer. A failed connect
' re-enables the menu item, stops the timer and closes the connection again.
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Globale Deklarationen"
#End Region


#Region "Texteingabe"
    ''' <summary>
    ''' A red box is reset only when it is editable, so a red read-only box keeps its colour and its
    ''' flag stays unset. ToolTip_Richtig still runs in either case, with index 1, which is the box
    ''' number minus one.
    ''' </summary>
    Private Sub txtDeu2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu2.Enter
        ' The And operator evaluates both conditions. Both are plain property reads, so this has
        ' no side effects.
        If txtDeu2.BackColor = Color.Red And Not txtDeu2.ReadOnly Then
            txtDeu2.BackColor = SystemColors.Window
            txtDeu2.SelectAll()
            ' The flag index is 10 plus the box number minus one, so txtDeu2 maps to 11.
            ' txtDeu2_Leave clears the same index.
            Text_markieren(11) = True
        End If
        ToolTip_Richtig(1, txtDeu2)
    End Sub

    ''' <summary>
    ''' Same pattern as txtDeu2_Enter: txtDeu3 uses flag index 12 and tooltip index 2.
    ''' </summary>
    Private Sub txtDeu3_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu3.Enter
        If txtDeu3.BackColor = Color.Red And Not txtDeu3.ReadOnly Then
            txtDeu3.BackColor = SystemColors.Window
            txtDeu3.SelectAll()
            Text_markieren(12) = True
        End If
        ToolTip_Richtig(2, txtDeu3)
    End Sub

    ''' <summary>
    ''' txtDeu4 uses flag index 13 and tooltip index 3.
    ''' </summary>
    Private Sub txtDeu4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu4.Enter
        If txtDeu4.BackColor = Color.Red And Not txtDeu4.ReadOnly Then
            txtDeu4.BackColor = SystemColors.Window
            txtDeu4.SelectAll()
            Text_markieren(13) = True
        End If
        ToolTip_Richtig(3, txtDeu4)
    End Sub

    ''' <summary>
    ''' txtDeu5 uses flag index 14 and tooltip index 4.
    ''' </summary>
    Private Sub txtDeu5_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu5.Enter
        If txtDeu5.BackColor = Color.Red And Not txtDeu5.ReadOnly Then
            txtDeu5.BackColor = SystemColors.Window
            txtDeu5.SelectAll()
            Text_markieren(14) = True
        End If
        ToolTip_Richtig(4, txtDeu5)
    End Sub

    ''' <summary>
    ''' txtDeu6 uses flag index 15 and tooltip index 5.
    ''' </summary>
    Private Sub txtDeu6_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu6.Enter
        If txtDeu6.BackColor = Color.Red And Not txtDeu6.ReadOnly Then
            txtDeu6.BackColor = SystemColors.Window
            txtDeu6.SelectAll()
            Text_markieren(15) = True
        End If
        ToolTip_Richtig(5, txtDeu6)
    End Sub

    ''' <summary>
    ''' txtDeu7 uses flag index 16 and tooltip index 6.
    ''' </summary>
    Private Sub txtDeu7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu7.Enter
        If txtDeu7.BackColor = Color.Red And Not txtDeu7.ReadOnly Then
            txtDeu7.BackColor = SystemColors.Window
            txtDeu7.SelectAll()
            Text_markieren(16) = True
        End If
        ToolTip_Richtig(6, txtDeu7)
    End Sub

    ''' <summary>
    ''' txtDeu8 uses flag index 17 and tooltip index 7.
    ''' </summary>
    Private Sub txtDeu8_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu8.Enter
        If txtDeu8.BackColor = Color.Red And Not txtDeu8.ReadOnly Then
            txtDeu8.BackColor = SystemColors.Window
            txtDeu8.SelectAll()
            Text_markieren(17) = True
        End If
        ToolTip_Richtig(7, txtDeu8)
    End Sub

    ''' <summary>
    ''' txtDeu9 uses flag index 18 and tooltip index 8.
    ''' </summary>
    Private Sub txtDeu9_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu9.Enter
        If txtDeu9.BackColor = Color.Red And Not txtDeu9.ReadOnly Then
            txtDeu9.BackColor = SystemColors.Window
            txtDeu9.SelectAll()
            Text_markieren(18) = True
        End If
        ToolTip_Richtig(8, txtDeu9)
    End Sub

    ''' <summary>
    ''' txtDeu10 uses the last flag index, 19, and tooltip index 9.
    ''' </summary>
    Private Sub txtDeu10_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu10.Enter
        If txtDeu10.BackColor = Color.Red And Not txtDeu10.ReadOnly Then
            txtDeu10.BackColor = SystemColors.Window
            txtDeu10.SelectAll()
            Text_markieren(19) = True
        End If
        ToolTip_Richtig(9, txtDeu10)
    End Sub

    ''' <summary>
    ''' Each Leave handler resets its box's flag, removes the selection and hides its tooltip,
    ''' whatever the box's colour or read-only state. English boxes map directly, so txtEng1 uses
    ''' index 0.
    ''' </summary>
    Private Sub txtEng1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng1.Leave
        Text_markieren(0) = False
        txtEng1.DeselectAll()
        ToolTip.Hide(txtEng1)
    End Sub

    Private Sub txtEng2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng2.Leave
        Text_markieren(1) = False
        txtEng2.DeselectAll()
        ToolTip.Hide(txtEng2)
    End Sub

    Private Sub txtEng3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng3.Leave
        Text_markieren(2) = False
        txtEng3.DeselectAll()
        ToolTip.Hide(txtEng3)
    End Sub

    Private Sub txtEng4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng4.Leave
        Text_markieren(3) = False
        txtEng4.DeselectAll()
        ToolTip.Hide(txtEng4)
    End Sub

    Private Sub txtEng5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng5.Leave
        Text_markieren(4) = False
        txtEng5.DeselectAll()
        ToolTip.Hide(txtEng5)
    End Sub

    Private Sub txtEng6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng6.Leave
        Text_markieren(5) = False
        txtEng6.DeselectAll()
        ToolTip.Hide(txtEng6)
    End Sub

    Private Sub txtEng7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng7.Leave
        Text_markieren(6) = False
        txtEng7.DeselectAll()
        ToolTip.Hide(txtEng7)
    End Sub

    Private Sub txtEng8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng8.Leave
        Text_markieren(7) = False
        txtEng8.DeselectAll()
        ToolTip.Hide(txtEng8)
    End Sub

    Private Sub txtEng9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng9.Leave
        Text_markieren(8) = False
        txtEng9.DeselectAll()
        ToolTip.Hide(txtEng9)
    End Sub

    ''' <summary>
    ''' txtEng10 uses index 9, the last English slot before the German range begins.
    ''' </summary>
    Private Sub txtEng10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEng10.Leave
        Text_markieren(9) = False
        txtEng10.DeselectAll()
        ToolTip.Hide(txtEng10)
    End Sub

    ''' <summary>
    ''' German boxes start at index 10, so txtDeu1 uses 10 and txtDeu10 uses 19.
    ''' </summary>
    Private Sub txtDeu1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu1.Leave
        Text_markieren(10) = False
        txtDeu1.DeselectAll()
        ToolTip.Hide(txtDeu1)
    End Sub

    Private Sub txtDeu2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu2.Leave
        Text_markieren(11) = False
        txtDeu2.DeselectAll()
        ToolTip.Hide(txtDeu2)
    End Sub

    Private Sub txtDeu3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu3.Leave
        Text_markieren(12) = False
        txtDeu3.DeselectAll()
        ToolTip.Hide(txtDeu3)
    End Sub

    Private Sub txtDeu4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu4.Leave
        Text_markieren(13) = False
        txtDeu4.DeselectAll()
        ToolTip.Hide(txtDeu4)
    End Sub

    Private Sub txtDeu5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu5.Leave
        Text_markieren(14) = False
        txtDeu5.DeselectAll()
        ToolTip.Hide(txtDeu5)
    End Sub

    Private Sub txtDeu6_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu6.Leave
        Text_markieren(15) = False
        txtDeu6.DeselectAll()
        ToolTip.Hide(txtDeu6)
    End Sub

    Private Sub txtDeu7_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu7.Leave
        Text_markieren(16) = False
        txtDeu7.DeselectAll()
        ToolTip.Hide(txtDeu7)
    End Sub

    Private Sub txtDeu8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu8.Leave
        Text_markieren(17) = False
        txtDeu8.DeselectAll()
        ToolTip.Hide(txtDeu8)
    End Sub

    Private Sub txtDeu9_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu9.Leave
        Text_markieren(18) = False
        txtDeu9.DeselectAll()
        ToolTip.Hide(txtDeu9)
    End Sub

    Private Sub txtDeu10_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDeu10.Leave
        Text_markieren(19) = False
        txtDeu10.DeselectAll()
        ToolTip.Hide(txtDeu10)
    End Sub
#End Region

#Region "Menüleiste"
#Region "Datei"
    ''' <summary>
    ''' ShowDialog opens the shortcut list modally and blocks the main form until it is closed.
    ''' </summary>
    Private Sub TastenkombinationenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TastenkombinationenToolStripMenuItem.Click
        Tastenkombinationen.ShowDialog()
    End Sub
#End Region

#Region "Hilfe"
    ''' <summary>
    ''' Shares Hilfsdatei_öffnen with the second help menu item, so both entries open the same page.
    ''' </summary>
    Private Sub HilfeToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click
        Hilfsdatei_öffnen()
    End Sub
#End Region

#Region "Vorgänge"
    Private Sub tsmiVokabelliste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiVokabelliste.Click
        ' The enabled state of the cancel-query button signals that a query is running. While it
        ' is enabled, the vocabulary list cannot be opened.
        If btnAbfrage_abbrechen.Enabled Then
            MessageBox.Show("Sie können während einer Abfrage die Vokabelliste nicht ändern!", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            ' The list form needs the open connection. Without one, only an error message appears.
            If locConnection.State = ConnectionState.Open Then
                ' Show opens the list form without blocking, unlike the modal Wortarten dialog
                ' below.
                Vokabelliste.Show()
            Else
                MessageBox.Show("Stellen Sie zuerst eine Verbindung zu einer Vokabelliste her.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub
#End Region

#Region "Einstellungen"
    ''' <summary>
    ''' Opens the help page from a Hilfe folder under the application directory.
    ''' </summary>
    Public Sub Hilfsdatei_öffnen()
        Try
            ' Process.Start hands the .htm file to the program the system associates with it.
            Process.Start(My.Application.Info.DirectoryPath & "\Hilfe\index.htm")
        Catch ex As Exception
            ' Every exception from Process.Start, not only a missing file, leads to this same
            ' message.
            MessageBox.Show("Keine Hilfsdateien gefunden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub HilfeToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem2.Click
        Hilfsdatei_öffnen()
    End Sub

    Private Sub tsmiErinnerung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiErinnerung.Click
        ' The menu text itself holds the reminder state. Each click switches between the two
        ' captions.
        If tsmiErinnerung.Text = "Erinnerung Ein" Then
            tsmiErinnerung.Text = "Erinnerung Aus"
        Else
            tsmiErinnerung.Text = "Erinnerung Ein"
        End If
    End Sub
#Region "Wortarten"
    Private Sub tsmiWortarten_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiWortarten.Click
        ' Like the vocabulary list, the parts-of-speech dialog requires an open connection, but it
        ' is not blocked while a query runs.
        If locConnection.State = ConnectionState.Open Then
            Wortarten.ShowDialog()
        Else
            MessageBox.Show("Stellen Sie zuerst eine Verbindung zu einer Vokabelliste her.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
#End Region

#Region "SQL-Verbindung"
    Private Sub tsmiVerbindung_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiVerbindung.Click

        ' The item is disabled before connecting so it cannot be clicked again during the attempt.
        ' It becomes enabled again only in the failure path.
        tsmiVerbindung.Enabled = False
        Try
            ' Connects to the local SQLEXPRESS instance with Windows authentication and a user
            ' instance. The file path and the connect timeout come from the application settings,
            ' so changing them affects only later connects.
            locConnection = New SqlConnection("Data Source=.\SQLEXPRESS;Connect Timeout=" & My.Settings.ConnectTimeout & ";AttachDbFilename=" & My.Settings.Datenbankpfad & ";Integrated Security=True;User Instance=True")
            locConnection.Open()
            ' The status controls are updated before the next query date is computed, and the
            ' timer starts last, after the other steps have finished.
            Verbindung_hergestellt()
            nächstes_Abfragedatum_bestimmen()
            ' The counter rises once per successful connect and stays unchanged on failure.
            SQL_Verbindung += 1
            Verzögern = False
            Timer.Enabled = True
        Catch ex As SqlException
            tsmiVerbindung.Enabled = True
            Timer.Enabled = False
            ' Closes and clears the pools even if Open failed, so no partly opened connection
            ' remains.
            SQL_Verbindung_beenden()
            MessageBox.Show("Es konnte keine Verbindung zur Datenbank hergestellt werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' Closes the current connection if one exists and then empties the connection pools.
    ''' </summary>
    Friend Sub SQL_Verbindung_beenden()
        Try
            ' If no connection has been created yet, locConnection is Nothing and the resulting
            ' NullReferenceException is ignored.
            locConnection.Close()
        Catch ex As NullReferenceException

        End Try
        ' ClearAllPools discards all pooled connections, so the next connect opens a new physical
        ' connection.
        SqlConnection.ClearAllPools()
    End Sub

#End Region
#End Region
#End Region

#Region "Database-Connection"

    ''' <summary>
    ''' Mirror of Verbindung_getrennt: the indicator turns green, the vocabulary list item and the
    ''' read button become enabled, and the settings form's connect button is disabled.
    ''' </summary>
    Friend Sub Verbindung_hergestellt()
        lblVerbindung.BackColor = Color.Green
        tsmiVokabelliste.Enabled = True
        Einstellungen.btnVerbindung.Enabled = False
        btnVokabeln_einlesen.Enabled = True
    End Sub

    ''' <summary>
    ''' Reverses Verbindung_hergestellt, so these four controls always move together.
    ''' </summary>
    Friend Sub Verbindung_getrennt()
        lblVerbindung.BackColor = Color.Red
        tsmiVokabelliste.Enabled = False
        Einstellungen.btnVerbindung.Enabled = True
        btnVokabeln_einlesen.Enabled = False
    End Sub
#End Region


End Class
