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
            ' Monos Gitter übernimmt die gelesenen Zeilen erst, wenn es neu gebunden wird.
            Me.dgvVokabeln.DataSource = Nothing
            Me.dgvVokabeln.DataSource = Me.VokabelnBindingSource
        Catch ex As Exception
            MessageBox.Show("Es konnten keine Daten eingelesen werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            gespeichert = True
            Me.Close()
            Exit Sub
        End Try
        gespeichert = True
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
        gespeichert = True
        Form1.nächstes_Abfragedatum_bestimmen()
        Return True
    End Function

    Private Sub btnSpeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSpeichern.Click
        Speichern()
    End Sub

    ''' <summary>
    ''' Zahl der Zeilen der Bindung vor dem Einkopieren, solange eingefügt wird; sonst -1.
    ''' </summary>
    Private Zeilen_vor_dem_Einkopieren As Integer = -1

    ''' <summary>
    ''' Monos DataGridView verträgt keine neuen Zeilen, die die Bindung anlegt (AddNew). Während des
    ''' Einkopierens ist das Gitter darum ungebunden: jede neue Zeile der Bindung bekommt dort eine Zeile,
    ''' deren Werte danach in die neuen Vokabeln übernommen werden.
    ''' </summary>
    Private Sub btnEinkopieren_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEinkopieren.Click
        Me.dgvVokabeln.EndEdit()
        Me.VokabelnBindingSource.EndEdit()
        Zeilen_vor_dem_Einkopieren = Me.VokabelnBindingSource.Count
        Me.dgvVokabeln.DataSource = Nothing
        NeueVokabelnEinkopieren.ShowDialog()
        Me.VokabelnBindingSource.EndEdit()
        For Zeile As Integer = 0 To Me.VokabelnBindingSource.Count - Zeilen_vor_dem_Einkopieren - 1
            Dim Vokabel As DataRowView = CType(Me.VokabelnBindingSource(Zeilen_vor_dem_Einkopieren + Zeile), DataRowView)
            For Each Zelle As DataGridViewCell In Me.dgvVokabeln.Rows(Zeile).Cells
                If Zelle.Value IsNot Nothing Then Vokabel(Zelle.OwningColumn.DataPropertyName) = Zelle.Value
            Next
            Vokabel.EndEdit()
        Next
        Zeilen_vor_dem_Einkopieren = -1
        Me.dgvVokabeln.Rows.Clear()
        Me.dgvVokabeln.DataSource = Me.VokabelnBindingSource
    End Sub

    Private Sub VokabelnBindingSource_ListChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ListChangedEventArgs) Handles VokabelnBindingSource.ListChanged
        If Zeilen_vor_dem_Einkopieren < 0 Then Exit Sub
        While Me.dgvVokabeln.RowCount - 1 < Me.VokabelnBindingSource.Count - Zeilen_vor_dem_Einkopieren
            Me.dgvVokabeln.Rows.Add()
        End While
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
    End Sub

    Private Sub dgvVokabeln_UserDeletedRow(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) Handles dgvVokabeln.UserDeletedRow
        gespeichert = False
    End Sub

    ''' <summary>
    ''' Die gewählte Wortart wird sofort in die Zeile übernommen; Monos Auswahlliste im Gitter gibt
    ''' sie beim Beenden der Bearbeitung nicht weiter.
    ''' </summary>
    Private Sub dgvVokabeln_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvVokabeln.EditingControlShowing
        Dim Auswahl As ComboBox = TryCast(e.Control, ComboBox)
        If Auswahl IsNot Nothing Then
            RemoveHandler Auswahl.SelectedIndexChanged, AddressOf Wortart_gewählt
            AddHandler Auswahl.SelectedIndexChanged, AddressOf Wortart_gewählt
        End If
    End Sub

    Private Sub Wortart_gewählt(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim Auswahl As ComboBox = CType(sender, ComboBox)
        If dgvVokabeln.CurrentCell IsNot Nothing AndAlso dgvVokabeln.CurrentCell.ColumnIndex = 0 AndAlso Auswahl.SelectedValue IsNot Nothing _
            AndAlso Not Auswahl.SelectedValue.Equals(dgvVokabeln.CurrentCell.Value) Then
            dgvVokabeln.CurrentCell.Value = Auswahl.SelectedValue
        End If
    End Sub

End Class
