Public Class Vokabelliste
    ''' <summary>
    ''' False, solange die Liste Änderungen hat, die noch nicht in der Datenbank stehen.
    ''' </summary>
    Friend gespeichert As Boolean

    Private Sub Vokabelliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Ein neues Wort beginnt in beiden Richtungen im Fach 0 ohne Wiederholung, wie beim Einkopieren.
        With Me.VokabellisteDataSet.Vokabeln
            .Fach_EnColumn.DefaultValue = "0"
            .Fach_DeColumn.DefaultValue = "0"
            .Wdh_EnColumn.DefaultValue = "0"
            .Wdh_DeColumn.DefaultValue = "0"
        End With
        Try
            Me.WortartTableAdapter.Fill(Me.VokabellisteDataSet.Wortart)
            Me.VokabelnTableAdapter.Fill(Me.VokabellisteDataSet.Vokabeln)
        Catch ex As Exception
            MessageBox.Show("Es konnten keine Daten eingelesen werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            gespeichert = True
            Me.Close()
            Exit Sub
        End Try
        Leere_Zeile_anhängen()
        gespeichert = True
    End Sub

    ''' <summary>
    ''' Hängt die leere Zeile an, in die ein neues Wort geschrieben wird. Sie steht für die Eingabezeile
    ''' des Gitters, die Mono bei einer Bindung nicht beherrscht; leer bleibt sie beim Speichern weg.
    ''' </summary>
    Private Sub Leere_Zeile_anhängen()
        Me.VokabellisteDataSet.Vokabeln.Rows.Add(Me.VokabellisteDataSet.Vokabeln.NewRow())
    End Sub

    ''' <summary>
    ''' Schreibt alle Änderungen der Liste in die Datenbank und bestimmt danach den nächsten Abfragetermin.
    ''' </summary>
    Private Function Speichern() As Boolean
        Me.dgvVokabeln.EndEdit()
        Me.VokabelnBindingSource.EndEdit()
        ' Leer gebliebene neue Zeilen sind keine Vokabeln.
        For Each Zeile As VokabellisteDataSet.VokabelnRow In Me.VokabellisteDataSet.Vokabeln.Select("", "", DataViewRowState.Added)
            If Zeile.IsEnglischNull And Zeile.IsDeutschNull And Zeile.IsWortart_IDNull Then Zeile.Delete()
        Next
        Try
            Me.VokabelnTableAdapter.Update(Me.VokabellisteDataSet.Vokabeln)
        Catch ex As Exception
            MessageBox.Show("Die Änderungen konnten nicht gespeichert werden." & vbLf & ex.Message, "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        End Try
        Leere_Zeile_anhängen()
        gespeichert = True
        Form1.nächstes_Abfragedatum_bestimmen()
        Return True
    End Function

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Speichern()
    End Sub

    Private Sub btnEinkopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEinkopieren.Click
        Me.dgvVokabeln.EndEdit()
        NeueVokabelnEinkopieren.ShowDialog()
        ' Die letzte neue Zeile der Bindung kommt in die Tabelle; sie ist die neue leere Zeile.
        CType(Me.VokabelnBindingSource(Me.VokabelnBindingSource.Count - 1), DataRowView).EndEdit()
    End Sub

    ''' <summary>
    ''' Wird eine neue Zeile der Bindung (AddNew, beim Einkopieren) in die Tabelle übernommen, meldet die
    ''' DataView sie noch einmal als neu, und Monos Gitter hängt eine zweite Zeile an; ein Neuaufbau
    ''' stellt die Zeilen des Gitters wieder den Vokabeln gleich.
    ''' </summary>
    Private Sub VokabelnBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles VokabelnBindingSource.ListChanged
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemAdded AndAlso Me.dgvVokabeln.RowCount > Me.VokabelnBindingSource.Count Then
            Me.VokabelnBindingSource.ResetBindings(False)
        End If
    End Sub

    Private Sub Vokabelliste_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not gespeichert Then
            Select Case MessageBox.Show("Änderungen speichern?", "Englisch Vokabel Lernprogramm", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                    If Not Speichern() Then e.Cancel = True
                Case System.Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub dgvVokabeln_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvVokabeln.CellValueChanged
        gespeichert = False
        If e.RowIndex = Me.dgvVokabeln.RowCount - 1 Then Leere_Zeile_anhängen()
    End Sub

    ''' <summary>
    ''' Monos Auswahlliste im Gitter zeigt die Nummer der Wortart; gezeigt wird ihr Name.
    ''' </summary>
    Private Sub dgvVokabeln_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvVokabeln.CellFormatting
        If e.ColumnIndex = 0 AndAlso TypeOf e.Value Is Integer AndAlso Me.VokabellisteDataSet.Wortart.FindByWortart_ID(CInt(e.Value)) IsNot Nothing Then
            e.Value = Me.VokabellisteDataSet.Wortart.FindByWortart_ID(CInt(e.Value)).Wortart.Trim()
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub dgvVokabeln_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvVokabeln.UserDeletedRow
        gespeichert = False
    End Sub

    ''' <summary>
    ''' Die gewählte Wortart wird sofort in die Zeile übernommen und die Bearbeitung beendet; Monos
    ''' Auswahlliste im Gitter liest beim Beenden den Namen als Nummer und ließe die Zelle nicht los.
    ''' </summary>
    Private Sub dgvVokabeln_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvVokabeln.EditingControlShowing
        Dim Auswahl As ComboBox = TryCast(e.Control, ComboBox)
        If Auswahl IsNot Nothing Then
            RemoveHandler Auswahl.SelectedIndexChanged, AddressOf Wortart_gewählt
            ' Monos Auswahlliste beginnt beim ersten Eintrag statt bei der Wortart der Zeile (oder keiner).
            If IsDBNull(dgvVokabeln.CurrentCell.Value) Then Auswahl.SelectedIndex = -1 Else Auswahl.SelectedValue = dgvVokabeln.CurrentCell.Value
            AddHandler Auswahl.SelectedIndexChanged, AddressOf Wortart_gewählt
        End If
    End Sub

    ''' <summary>
    ''' Monos Gitter beginnt die Bearbeitung beim Loslassen einer Buchstabentaste noch einmal; die
    ''' Auswahlliste der Wortart, die die Taste schon gewählt hat, wird wieder beendet, wenn sie nicht
    ''' aufgeklappt ist.
    ''' </summary>
    Private Sub dgvVokabeln_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvVokabeln.KeyUp
        If dgvVokabeln.IsCurrentCellInEditMode AndAlso dgvVokabeln.CurrentCell.ColumnIndex = 0 AndAlso Not CType(dgvVokabeln.EditingControl, ComboBox).DroppedDown Then dgvVokabeln.CancelEdit()
    End Sub

    Private Sub Wortart_gewählt(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Auswahl As ComboBox = CType(sender, ComboBox)
        If dgvVokabeln.CurrentCell IsNot Nothing AndAlso dgvVokabeln.CurrentCell.ColumnIndex = 0 AndAlso Auswahl.SelectedValue IsNot Nothing _
            AndAlso Not Auswahl.SelectedValue.Equals(dgvVokabeln.CurrentCell.Value) Then
            dgvVokabeln.CurrentCell.Value = Auswahl.SelectedValue
            dgvVokabeln.BeginInvoke(New MethodInvoker(Sub() dgvVokabeln.CancelEdit()))
        End If
    End Sub

End Class
