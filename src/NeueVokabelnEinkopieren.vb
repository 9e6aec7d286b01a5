''' <summary>
''' Takes vocabulary pasted from the clipboard, spreads its lines over the cells of a staging grid,
''' lets the user correct them and then appends the rows to the main list in Vokabelliste.
''' btnEinfügen_Click fills dgvNew_Vokabeln, Error_Search marks empty or overlong cells, and
''' OK_Button_Click copies the checked rows into the main grid and selects them there. The grid's
''' ReadOnly flag doubles as the pending-data state: it is False only while pasted rows wait, and
''' FormClosing asks before discarding them. Fehler carries the outcome of OK_Button_Click back to
''' FormClosing.
''' </summary>
Public Class NeueVokabelnEinkopieren
    Dim Zwischenablage As String
    Dim Vokabeln() As String
    Dim Vokabeln_index As UInt16
    Dim Column As Byte
    Dim Row As UInt16
    ''' <summary>
    ''' Set by OK_Button_Click: True when validation failed, so FormClosing can keep the form open.
    ''' </summary>
    Dim Fehler As Boolean

    'Variablen zur Wortartensuche
    Dim Wortarten_ID() As Integer
    ''' <summary>
    ''' Parallel arrays filled from the Wortart table: the same index holds an ID and its trimmed
    ''' name; they are rebuilt only when a paste starts at column 1.
    ''' </summary>
    Dim Wortarten_Value() As String
    Dim counter As Integer

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        If Error_Search(dgvNew_Vokabeln) Then
            MessageBox.Show("Bitte verbessern Sie zuerst die Textfelder bei denen ein Fehler angezeigt wird.", "Französisch Vokabel Lernprogramm", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Fehler = True
            Exit Sub
        End If
        Row = 0
        ' RowCount - 1 skips the grid's trailing new row; Row ends equal to the number of copied
        ' rows and is reused below.
        Do While Row < dgvNew_Vokabeln.RowCount - 1
            Vokabelliste.VokabelnBindingSource.AddNew()
            ' The second to last row in the main grid is the list's empty row; the row created by
            ' AddNew becomes the next empty row. Columns 4, 5, 8 and 9 are set to 0.
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(4).Value = 0
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(5).Value = 0
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(8).Value = 0
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(9).Value = 0
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(0).Value = dgvNew_Vokabeln.Rows(Row).Cells(0).Value
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(1).Value = dgvNew_Vokabeln.Rows(Row).Cells(1).Value
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(2).Value = dgvNew_Vokabeln.Rows(Row).Cells(2).Value
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - 2).Cells(3).Value = dgvNew_Vokabeln.Rows(Row).Cells(3).Value
            Row += 1
            Vokabelliste.gespeichert = False
        Loop
        ' Selects the rows just appended: with three copied rows and RowCount R in the main grid,
        ' indexes R-4, R-3 and R-2 are selected, R-1 being the new row.
        Do While Row > 0
            Vokabelliste.dgvVokabeln.Rows(Vokabelliste.dgvVokabeln.RowCount - Row - 1).Selected = True
            Row -= 1
        Loop

        ' Leaves only the new row, so the copied data cannot be added a second time.
        dgvNew_Vokabeln.RowCount = 1
        ' Setting ReadOnly before DialogResult and Close stops FormClosing from asking again; under Mono
        ' setting DialogResult on a modal form already closes it.
        dgvNew_Vokabeln.ReadOnly = True
        Fehler = False
        DialogResult = System.Windows.Forms.DialogResult.OK

        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        ' Closing still runs FormClosing, which asks about pasted rows that are still pending.
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub NeueVokabelnEinkopieren_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' ReadOnly False means pasted rows are still unconfirmed; otherwise the form closes
        ' without asking.
        If dgvNew_Vokabeln.ReadOnly = False Then
            Select Case MessageBox.Show("Wollen Sie die neuen Vokabeln übernehmen?", "Englisch Vokabel Lernprogramm", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case System.Windows.Forms.DialogResult.Yes
                    ' Yes runs the OK path; when validation fails the close is cancelled so the
                    ' marked cells can be corrected.
                    OK_Button_Click(Nothing, Nothing)
                    If Fehler Then
                        e.Cancel = True
                    End If
                Case System.Windows.Forms.DialogResult.No
                    dgvNew_Vokabeln.RowCount = 1
                    dgvNew_Vokabeln.ReadOnly = True
                Case System.Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
            End Select
        End If
    End Sub

    Private Sub NeueVokabelnEinkopieren_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Fills the Wortart table in which CellFormatting looks up word type IDs.
        Me.WortartTableAdapter.Fill(Me.VokabellisteDataSet.Wortart)
    End Sub

    Private Sub numIndex_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numIndex.ValueChanged
        ' Keeps numIndex + numColumn at most 5, so the last target cell index, numIndex +
        ' numColumn - 2, stays at most 3. Example: with numColumn 3, raising numIndex to 3 gives 3
        ' > 2, so numIndex drops back to 2; both handlers correct numIndex, never numColumn.
        If numColumn.Value > 5 - numIndex.Value Then
            numIndex.Value = 5 - numColumn.Value 'Wenn die numColomn zu groß ist, mach die kleiner
        End If
    End Sub

    Private Sub numColumn_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numColumn.ValueChanged
        If numColumn.Value > 5 - numIndex.Value Then
            numIndex.Value = 5 - numColumn.Value 'Wenn die numColomn zu groß ist, mach die kleiner
        End If
    End Sub

    Private Sub btnEinfügen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEinfügen.Click
        If dgvNew_Vokabeln.ReadOnly = False Then
            If MessageBox.Show("Sollen die aktuellen Werte überschrieben werden?", "Französisch Vokabel Lernprogramm", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                Exit Sub
            End If
        End If

        ' GetData returns Nothing when the clipboard holds no text; comparing a String with =
        ' Nothing is also true for an empty string, so both cases end here.
        Zwischenablage = Clipboard.GetData(DataFormats.UnicodeText)

        If Zwischenablage = Nothing Then
            Exit Sub
        End If

        'Zeilen anhand von Einzelvokabeln aufteilen
        Vokabeln = Zwischenablage.Split(vbLf)

        'In den einzelnen Vokabeln alle Zeichenumbrüche löschen
        For i As UInt16 = 0 To Vokabeln.Length - 1
            Vokabeln(i) = Vokabeln(i).Replace(vbLf, " ")
            ' Splitting at vbLf leaves a carriage return on each piece from Windows line ends;
            ' Trim removes it together with surrounding spaces.
            Vokabeln(i) = Vokabeln(i).Trim()
        Next

        'Leere Vokabelliste löschen
        Do While Vokabeln.Length > 0 AndAlso Vokabeln(Vokabeln.Length - 1) = ""
            ' Drops trailing empty lines, such as the one after a final line break; ReDim to -1
            ' leaves an empty array when every line was empty.
            ReDim Preserve Vokabeln(Vokabeln.Length - 2)
        Loop

        If Vokabeln.Length = 0 Then
            Exit Sub
        End If

        'Die Datenbank nach Wortarten Einträgen absuchen
        If numIndex.Value = 1 Then
            ' Word type names are only needed when the first cell, which holds the word type ID,
            ' is part of the paste.
            counter = 0
            Form1.locCommand.CommandText = "SELECT * FROM Wortart"
            ' Uses Form1's shared command and reader; the reader is closed before the paste
            ' continues.
            Form1.locDataReader = Form1.locCommand.ExecuteReader

            While Form1.locDataReader.Read 'Datensatzanfang
                ReDim Preserve Wortarten_ID(counter)
                ReDim Preserve Wortarten_Value(counter)

                Wortarten_ID(counter) = CInt(Form1.locDataReader.GetValue(0))
                Wortarten_Value(counter) = Form1.locDataReader.GetValue(1).ToString.Trim
                counter = counter + 1
            End While
            Form1.locDataReader.Close()
        End If

        'Das Kopieren
        dgvNew_Vokabeln.ReadOnly = False
        ' Setting 1 and then 2 clears all previous rows and leaves one data row plus the new row.
        dgvNew_Vokabeln.RowCount = 1
        dgvNew_Vokabeln.RowCount = 2
        Vokabeln_index = 0
        Column = numIndex.Value
        Row = 0

        ' Lines fill the cells row by row: with numIndex 2 and numColumn 2, lines go to cells 1
        ' and 2 of row 0, then cells 1 and 2 of row 1, and so on.
        Do While Vokabeln_index < Vokabeln.Length
            If Column = 1 Then
                counter = 0
                ' A line that matches no word type name leaves cell 0 empty, which Error_Search
                ' later reports.
                Do While counter < Wortarten_ID.Length
                    If Wortarten_Value(counter) = Vokabeln(Vokabeln_index) Then
                        dgvNew_Vokabeln.Rows(Row).Cells(0).Value = Wortarten_ID(counter)
                        Exit Do
                    End If
                    counter = counter + 1
                Loop
            Else
                dgvNew_Vokabeln.Rows(Row).Cells(Column - 1).Value = Vokabeln(Vokabeln_index)
            End If

            Vokabeln_index = Vokabeln_index + 1

            ' Stops before wrapping, so no empty row is added after the last line.
            If Vokabeln_index >= Vokabeln.Length Then
                Exit Do
            End If

            If Column <> (numColumn.Value + numIndex.Value) - 1 Then
                Column = Column + 1
            Else
                Column = numIndex.Value
                dgvNew_Vokabeln.RowCount += 1
                Row += 1
            End If
        Loop

        ' Trims the grid to the filled rows plus the new row.
        Do While dgvNew_Vokabeln.RowCount > (Row + 2)
            dgvNew_Vokabeln.RowCount -= 1
        Loop
    End Sub

    Private Sub dgvNew_Vokabeln_CellEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNew_Vokabeln.CellEnter
        ' Clears the error of the entered cell; the row marker is removed only once cells 0 to 2
        ' are all clear.
        dgvNew_Vokabeln.Rows(e.RowIndex).Cells(e.ColumnIndex).ErrorText = ""
        If dgvNew_Vokabeln.Rows(e.RowIndex).Cells(0).ErrorText = "" And dgvNew_Vokabeln.Rows(e.RowIndex).Cells(1).ErrorText = "" And dgvNew_Vokabeln.Rows(e.RowIndex).Cells(2).ErrorText = "" Then
            dgvNew_Vokabeln.Rows(e.RowIndex).ErrorText = ""
        End If
    End Sub

    ''' <summary>
    ''' Monos Auswahlliste im Gitter zeigt die Nummer der Wortart; gezeigt wird ihr Name.
    ''' </summary>
    Private Sub dgvNew_Vokabeln_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvNew_Vokabeln.CellFormatting
        ' Values that are not Integer IDs, or IDs missing from the table, are shown unchanged.
        If e.ColumnIndex = 0 AndAlso TypeOf e.Value Is Integer AndAlso VokabellisteDataSet.Wortart.FindByWortart_ID(CInt(e.Value)) IsNot Nothing Then
            e.Value = VokabellisteDataSet.Wortart.FindByWortart_ID(CInt(e.Value)).Wortart.Trim()
            e.FormattingApplied = True
        End If
    End Sub

    ''' <summary>
    ''' Returns True when any checked cell is empty or longer than 50 characters, marking both the
    ''' cell and its row; it sets marks but never removes them, which CellEnter does.
    ''' </summary>
    Private Function Error_Search(ByRef Liste As DataGridView) As Boolean
        Dim Column As Byte
        Dim Row As UInt16

        Error_Search = False

        ' Commits an edit in progress so the value being typed is checked too.
        Liste.EndEdit()

        ' Stops before the last row, the grid's new row; only cells 0 to 2 are checked, so cell 3
        ' may stay empty.
        Do While Liste.RowCount - 1 > Row
            For Column = 0 To 2
                Try
                    If Liste.Rows(Row).Cells(Column).Value.ToString = "" Then
                        Liste.Rows(Row).Cells(Column).ErrorText = "Die Zelle darf nicht leer sein!"
                        Liste.Rows(Row).ErrorText = "Diese Zeile hat noch nicht korrigierte Fehler!"
                        Error_Search = True
                    Else
                        If Liste.Rows(Row).Cells(Column).Value.ToString.Length > 50 Then                                  'Prüfen ob die Eingabe nicht zu lang ist
                            Liste.Rows(Row).Cells(Column).ErrorText = "Die Zelle darf maximal 50 Zeichen enthalten!"      'Falls das der Fall ist, wird hier der Fehlertext gesetzt
                            Liste.Rows(Row).ErrorText = "Diese Zeile hat noch nicht korrigierte Fehler!"
                            Error_Search = True
                        End If
                    End If
                Catch NullRExp As NullReferenceException
                    ' A cell with no value throws on ToString and is treated as empty.
                    Liste.Rows(Row).Cells(Column).ErrorText = "Die Zelle darf nicht leer sein!"
                    Liste.Rows(Row).ErrorText = "Diese Zeile hat noch nicht korrigierte Fehler!"
                    Error_Search = True
                End Try
            Next
            Row += 1
        Loop
    End Function

End Class
