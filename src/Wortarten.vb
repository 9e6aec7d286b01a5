''' <summary>
''' Edits the word-type table in a grid that is loaded from a SQL Server Express database file and
''' saved back through a table adapter. Loading fills the table and appends a blank row that serves
''' as the grid's entry row, and editing that last row appends another. The flag gespeichert is True
''' after loading. Cell changes, plain keys typed into an edited cell, and Ctrl+V pasting clear it.
''' OK validates and saves only when it is False. Closing without a button while changes are unsaved
''' asks to save, and reuses the OK handler and its Fehler flag to decide whether the close is
''' cancelled.
''' </summary>
Public Class Wortarten
    ''' <summary>
    ''' gespeichert True means there are no unsaved changes. Button_Clicked stops FormClosing from
    ''' asking again after OK.
    ''' </summary>
    Private gespeichert, Button_Clicked As Boolean
    Private Cell_Value As String
    ''' <summary>
    ''' Fehler tells FormClosing whether the last OK attempt stopped. FormClose skips the save
    ''' prompt after a failed load.
    ''' </summary>
    Private Fehler, FormClose As Boolean
    ''' <summary>
    ''' Each modifier flag records that its name is already in Kombination, so a held key is not
    ''' appended repeatedly. Letter ends the combination after its first letter.
    ''' </summary>
    Private Control, Alt, Shift, LWin, RWin, Letter As Boolean
    Private Kombination As String
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' When nothing changed, OK closes without validating or saving.
        If Not gespeichert Then
            If (Error_Search(dgvWortart) = True) Then
                MessageBox.Show("Bitte verbessern Sie zuerst die Textfelder bei denen ein Fehler angezeigt wird.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Fehler = True
                Exit Sub
            End If
            ' Answering No leaves the dialog open and the changes unsaved, also when closing.
            If (MessageBox.Show("Einträge in dieser Liste können nicht mehr nachträglich gelöscht werden!" & vbLf & "Wollen Sie trotzdem fortfahren und die aktuellen Änderungen speichern?", "Englisch Vokabel Lernprogramm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes) Then Fehler = True : Exit Sub
            ' Commits the current cell edit into the data table before the added rows are
            ' examined.
            Me.Validate()
            Me.WortartBindingSource.EndEdit()
            ' Drops new rows whose word type is null, such as the blank entry row, so the update
            ' does not insert them.
            For Each Zeile As VokabellisteDataSet.WortartRow In Me.VokabellisteDataSet.Wortart.Select("", "", DataViewRowState.Added)
                If Zeile.IsWortartNull Then Zeile.Delete()
            Next
            Me.WortartTableAdapter.Update(Me.VokabellisteDataSet.Wortart)
            Fehler = False
        End If
        ' Set on both paths so that the FormClosing raised by Close does not prompt.
        Button_Clicked = True
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Wortarten_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (Not Button_Clicked And Not gespeichert) And Not FormClose Then
            Select Case MessageBox.Show("Änderungen speichern?", "Englisch Vokabel Lernprogramm", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                    ' The handler ignores its arguments, so Nothing is passed for both.
                    OK_Button_Click(Nothing, Nothing)
                    ' Fehler is True when invalid cells or a No block the save, so the form stays open.
                    If Fehler = True Then e.Cancel = True
                ' No closes the form and discards the changes.
                Case System.Windows.Forms.DialogResult.No
                Case System.Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub Wortarten_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Builds text such as "Strg + V": Ctrl down adds "Strg + ", then V adds "V".
        If Not Letter Then
            Select Case e.KeyCode
                Case Keys.ControlKey
                    If Not Control Then Kombination &= "Strg" & " + " : Control = True
                Case Keys.Menu
                    If Not Alt Then Kombination &= "Alt" & " + " : Alt = True
                Case Keys.ShiftKey
                    If Not Shift Then Kombination &= "Shift" & " + " : Shift = True
                Case Keys.LWin
                    If Not LWin Then Kombination &= "LWin" & " + " : LWin = True
                Case Keys.RWin
                    If Not RWin Then Kombination &= "RWin" & " + " : RWin = True
            End Select
        End If
        ' A letter is appended only once and only after at least one modifier.
        If e.KeyCode >= Keys.A And e.KeyCode <= Keys.Z And Letter = False And (Control Or Alt Or Shift Or LWin Or RWin) = True Then Kombination &= e.KeyCode.ToString : Letter = True
        ' Any key pressed without Shift, Alt or Ctrl while a cell is being edited counts as a
        ' change.
        If gespeichert And (Not e.Shift And Not e.Alt And Not e.Control) And dgvWortart.IsCurrentCellInEditMode = True Then gespeichert = False
    End Sub

    Private Sub Wortarten_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Releasing any key after a combination has started checks the combination and then resets
        ' it. Pasting text into an edited cell counts as a change.
        If Kombination <> "" Then
            If Kombination = "Strg + V" And Clipboard.ContainsText And dgvWortart.IsCurrentCellInEditMode = True Then gespeichert = False
            Control = False
            Alt = False
            Shift = False
            LWin = False
            RWin = False
            Letter = False
            Kombination = ""
        End If
    End Sub

    Private Sub Wortarten_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The database file path and timeout come from the settings and are attached through a
            ' user instance with Windows authentication.
            Me.WortartTableAdapter.Connection.ConnectionString = "Data Source=.\SQLEXPRESS;Connect Timeout=" & My.Settings.ConnectTimeout & ";AttachDbFilename=" & My.Settings.Datenbankpfad & ";Integrated Security=True;User Instance=True"
            Me.WortartTableAdapter.Fill(Me.VokabellisteDataSet.Wortart)
        Catch ex As Exception
            MessageBox.Show("Es konnten keine Daten eingelesen werden.", "Englisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Error)
            FormClose = True
            Me.Close()
            Exit Sub
        End Try
        FormClose = False
        Leere_Zeile_anhängen()
        ' Set only after the blank row has been added, so the dialog starts out unchanged.
        gespeichert = True
        Button_Clicked = False
    End Sub

    Private Sub dgvWortart_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvWortart.CellClick
        ' An index of -1 means a header was clicked.
        If (e.ColumnIndex <> -1) And (e.RowIndex <> -1) Then
            If dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Nothing Then Exit Sub
            Cell_Value = dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString()
            ' Trims spaces in the first four columns when a cell is clicked, so " Nomen " becomes
            ' "Nomen". The assignment raises CellValueChanged.
            If ((Cell_Value <> dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString().Trim())) And (e.ColumnIndex < 4) Then dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString().Trim()
        End If
    End Sub

    ''' <summary>
    ''' Unter Mono erreichen die Tasten im bearbeiteten Feld KeyDown des Formulars nicht; eine geänderte
    ''' Zelle zählt darum auch so als Änderung.
    ''' </summary>
    Private Sub dgvWortart_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvWortart.CellValueChanged
        gespeichert = False
        ' Editing the last row appends a new blank row, so an empty entry row always stays at the
        ' end.
        If e.RowIndex = dgvWortart.RowCount - 1 Then Leere_Zeile_anhängen()
    End Sub

    ''' <summary>
    ''' Hängt die leere Zeile für eine neue Wortart an. Sie steht für die Eingabezeile des Gitters, die
    ''' Mono bei einer Bindung nicht beherrscht; leer wird sie nicht gespeichert.
    ''' </summary>
    Private Sub Leere_Zeile_anhängen()
        Me.VokabellisteDataSet.Wortart.Rows.Add(Me.VokabellisteDataSet.Wortart.NewRow())
    End Sub

    Private Sub dgvWortart_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvWortart.CellEnter
        ' Clears the error marks set by Error_Search once the user enters the cell.
        dgvWortart.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
        dgvWortart.Rows(e.RowIndex).ErrorText = ""
    End Sub

    Private Function Error_Search(ByRef Liste As DataGridView) As Boolean
        Dim Error_Found As Boolean = False
        Dim RowCounter As UShort = 0
        ' Commits any pending edit so the check sees it.
        Liste.EndEdit()
        ' The last row is the blank entry row and is skipped. With a RowCount of 3, only rows 0
        ' and 1 are checked.
        Do While Liste.RowCount - 1 > RowCounter
            Try
                ' Only the first column is checked. A DBNull value gives "". A Nothing value
                ' throws and is handled the same way below.
                If Liste.Rows(RowCounter).Cells(0).Value.ToString() = "" Then
                    Liste.Rows(RowCounter).Cells(0).ErrorText = "Die Zelle darf nicht leer sein!"
                    Liste.Rows(RowCounter).ErrorText = "Diese Zeile hat noch nicht korrigierte Fehler!"
                    Error_Found = True
                End If
            Catch ex As NullReferenceException
                Liste.Rows(RowCounter).Cells(0).ErrorText = "Die Zelle darf nicht leer sein!"
                Liste.Rows(RowCounter).ErrorText = "Diese Zeile hat noch nicht korrigierte Fehler!"
                Error_Found = True
            End Try
            RowCounter += 1
        Loop
        ' Every empty row is marked, not only the first one found. True means at least one row was
        ' marked.
        Return Error_Found
    End Function
End Class
