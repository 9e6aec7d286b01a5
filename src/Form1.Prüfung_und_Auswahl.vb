' Grades a page of ten vocabulary answers and picks the word IDs for the next page, working
' through fields shared across the form. Eingabe_prüfen strips bracketed notes from the expected
' answers and splits each at "/" into up to five alternatives. It marks exact matches in Richtig,
' colours and locks the matching text boxes, and finally restores the caller's expected answers.
' ID_nach_Priorität_wählen fills Vokabel_ID from the database in three stages: due words in bins 1
' to 6, then bin 0, then repetitions. It keeps its progress in the fields counter and IDCounter,
' so a later call resumes where the last one stopped. cbDeutsch chooses between the _De and _En
' columns and text boxes throughout.
Imports System.Data.SqlClient

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Vorgabe and Eingabe must each hold at least ten strings. Vorgabe is edited in place during
    ''' the check and copied back from Vorgabe_Sicherung at the end, so the caller gets it back
    ''' unchanged, while Richtig, the box colours and the ReadOnly flags carry the result.
    ''' </summary>
    Public Sub Eingabe_prüfen(ByVal Vorgabe As System.Array, ByVal Eingabe As System.Array)

        'bei 2. Versuch sind DropDowns nicht zurückgesetzt -> keine Veränderung möglich
        If zweiter_Versuch = False Then
            ' On a second attempt, Richtig keeps the True entries from the first attempt, so a
            ' word answered right once stays marked right and only new matches are added below.
            Array.Clear(Richtig, 0, 10)
        End If

        '------------------------------------------SICHERN-VON-VORGABE-----------------------------------------------

        'Originalvorgabe für Aufdeckung sichern
        Array.Copy(Vorgabe, Vorgabe_Sicherung, 10)


        '------------------------------------------PRÜFUNG-DYNAMISCH-+-ENTFERNUNGS-DER-NACHTRÄGE---------------------

        '-------------------trim-Eingaben------------------
        For counter As Integer = 0 To 9
            ' Inputs are trimmed so that spaces typed around a word do not block an exact match.
            Eingabe(counter) = Eingabe(counter).Trim
        Next

        'geschlossenen Klammern zw. Index von und bis in Zwischenvariable speichern und aus Array entfernen
        For counter As Integer = 0 To 9
            ' Empty expected answers are skipped here and can never match, because the check below
            ' also requires a non-empty input.
            If Vorgabe(counter) <> "" Then
                Dim Klammer_auf As Int16
                Dim Klammer_zu As Int16
                ' Repeats while both bracket characters remain, removing one bracketed part per
                ' pass; "run (ran) (irr.)" needs two passes and leaves "run  ".
                Do While Vorgabe(counter).ToString.Contains("(") And Vorgabe(counter).ToString.Contains(")")
                    Klammer_auf = Vorgabe(counter).IndexOf("(")
                    ' This is a length, not an index. Example: for "go (irr.)", "(" is at 3 and
                    ' ")" at 8, giving length 6, which removes "(irr.)" and leaves "go ". Each
                    ' pass of the loop removes one pair. ")" is searched from "(" on; with none
                    ' after it, as in "a) b (c", the loop ends.
                    Klammer_zu = (Vorgabe(counter).IndexOf(")", Klammer_auf) - Klammer_auf) + 1
                    If Klammer_auf >= 0 And Klammer_zu >= 0 Then
                        Vorgabe(counter) = Vorgabe(counter).Remove(Klammer_auf, Klammer_zu)
                    Else
                        Exit Do
                    End If
                Loop
            End If
        Next

        '---------------Eingaben prüfen---------------

        '2D-Array der Bedeutungen dim:
        Dim Vorgabe_2D(9, 4) As String
        ' Receives the pieces of one expected answer split at "/"; the five-wide second dimension
        ' of Vorgabe_2D caps the accepted alternatives at five.
        Dim Bedeutungen() As String
        For counter1 As Integer = 0 To 9


            ' Every cell starts as "" because rows with fewer than five alternatives leave
            ' trailing cells unassigned, and calling Trim on Nothing below would throw.
            For counter2 As Integer = 0 To 4
                'Text in 2D-Array clearen:
                Vorgabe_2D(counter1, counter2) = ""
            Next
        Next

        For counter1 = 0 To 9
            ' For example "house / home" splits into "house " and " home", which the trim pass
            ' turns into "house" and "home".
            Bedeutungen = Vorgabe(counter1).Split("/")
            For counter2 = 0 To 4
                'Text in 2D-Array aufnehmen:
                Vorgabe_2D(counter1, counter2) = Bedeutungen(counter2)
                ' Stops after the last piece so Bedeutungen is never indexed past its end; pieces
                ' after the fifth are ignored, so "a/b/c/d/e/f" keeps only a to e.
                If counter2 = (Bedeutungen.Length - 1) Then Exit For
            Next
        Next

        '2D-trimm-funkt:
        For counter1 As Integer = 0 To 9
            ' Removes blanks around "/" and those left where a bracket was cut, so "go (irr.)",
            ' which became "go ", now matches the input "go".
            For counter2 As Integer = 0 To 4
                Vorgabe_2D(counter1, counter2) = Vorgabe_2D(counter1, counter2).Trim
            Next
        Next

        'Eingaben prüfen
        For counter1 As Integer = 0 To 9
            For counter2 As Integer = 0 To 4
                ' A row counts as right if the trimmed input equals any of its alternatives; the
                ' Eingabe <> "" test stops an empty input from matching the empty unused cells.
                If Vorgabe_2D(counter1, counter2) = Eingabe(counter1) And Eingabe(counter1) <> "" Then Richtig(counter1) = True
            Next
        Next

        '------------------------------------Eingabefelder farblich auswerten und ggf. Vorgabe übertragen----------------

        If cbDeutsch.Checked = True Then
            ' txtDeutsch_BackColor_Red runs before the Lime assignments, so the rows marked in
            ' Richtig end up Lime.
            txtDeutsch_BackColor_Red()

            If Richtig(0) = True Then txtDeu1.BackColor = Color.Lime
            If Richtig(1) = True Then txtDeu2.BackColor = Color.Lime
            If Richtig(2) = True Then txtDeu3.BackColor = Color.Lime
            If Richtig(3) = True Then txtDeu4.BackColor = Color.Lime
            If Richtig(4) = True Then txtDeu5.BackColor = Color.Lime
            If Richtig(5) = True Then txtDeu6.BackColor = Color.Lime
            If Richtig(6) = True Then txtDeu7.BackColor = Color.Lime
            If Richtig(7) = True Then txtDeu8.BackColor = Color.Lime
            If Richtig(8) = True Then txtDeu9.BackColor = Color.Lime
            If Richtig(9) = True Then txtDeu10.BackColor = Color.Lime

        Else

            ' Same order for the English boxes: the red helper first, then Lime for the rows
            ' marked in Richtig.
            txtEnglisch_BackColor_Red()

            If Richtig(0) = True Then txtEng1.BackColor = Color.Lime
            If Richtig(1) = True Then txtEng2.BackColor = Color.Lime
            If Richtig(2) = True Then txtEng3.BackColor = Color.Lime
            If Richtig(3) = True Then txtEng4.BackColor = Color.Lime
            If Richtig(4) = True Then txtEng5.BackColor = Color.Lime
            If Richtig(5) = True Then txtEng6.BackColor = Color.Lime
            If Richtig(6) = True Then txtEng7.BackColor = Color.Lime
            If Richtig(7) = True Then txtEng8.BackColor = Color.Lime
            If Richtig(8) = True Then txtEng9.BackColor = Color.Lime
            If Richtig(9) = True Then txtEng10.BackColor = Color.Lime
        End If

        '--------------------------------------nicht umgefärbte Textboxen wieder auf weiß setzen------------------------------------

        If cbDeutsch.Checked = True Then
            ' Tests the bracket-free Vorgabe, so a row whose expected text was only a note such as
            ' "(irr.)" turns white like an empty row.
            If Vorgabe(0) = "" Then txtDeu1.BackColor = Color.White
            If Vorgabe(1) = "" Then txtDeu2.BackColor = Color.White
            If Vorgabe(2) = "" Then txtDeu3.BackColor = Color.White
            If Vorgabe(3) = "" Then txtDeu4.BackColor = Color.White
            If Vorgabe(4) = "" Then txtDeu5.BackColor = Color.White
            If Vorgabe(5) = "" Then txtDeu6.BackColor = Color.White
            If Vorgabe(6) = "" Then txtDeu7.BackColor = Color.White
            If Vorgabe(7) = "" Then txtDeu8.BackColor = Color.White
            If Vorgabe(8) = "" Then txtDeu9.BackColor = Color.White
            If Vorgabe(9) = "" Then txtDeu10.BackColor = Color.White
        Else
            If Vorgabe(0) = "" Then txtEng1.BackColor = Color.White
            If Vorgabe(1) = "" Then txtEng2.BackColor = Color.White
            If Vorgabe(2) = "" Then txtEng3.BackColor = Color.White
            If Vorgabe(3) = "" Then txtEng4.BackColor = Color.White
            If Vorgabe(4) = "" Then txtEng5.BackColor = Color.White
            If Vorgabe(5) = "" Then txtEng6.BackColor = Color.White
            If Vorgabe(6) = "" Then txtEng7.BackColor = Color.White
            If Vorgabe(7) = "" Then txtEng8.BackColor = Color.White
            If Vorgabe(8) = "" Then txtEng9.BackColor = Color.White
            If Vorgabe(9) = "" Then txtEng10.BackColor = Color.White
        End If

        '----------------------------------------für Aufdeckung: richtige Befüllung überschreiben und Textbox sperren------------------------

        If txtEng1.BackColor = Color.Lime Then
            ' Both language sets are checked regardless of cbDeutsch. Any Lime box receives the
            ' original expected text with its bracketed notes, so "go" is shown as "go (irr.)",
            ' and is then locked and left out of the Tab order.
            txtEng1.Text = Vorgabe_Sicherung(0)
            txtEng1.ReadOnly = True
            txtEng1.TabStop = False
        End If
        If txtEng2.BackColor = Color.Lime Then
            txtEng2.Text = Vorgabe_Sicherung(1)
            txtEng2.ReadOnly = True
            txtEng2.TabStop = False
        End If
        If txtEng3.BackColor = Color.Lime Then
            txtEng3.Text = Vorgabe_Sicherung(2)
            txtEng3.ReadOnly = True
            txtEng3.TabStop = False
        End If
        If txtEng4.BackColor = Color.Lime Then
            txtEng4.Text = Vorgabe_Sicherung(3)
            txtEng4.ReadOnly = True
            txtEng4.TabStop = False
        End If
        If txtEng5.BackColor = Color.Lime Then
            txtEng5.Text = Vorgabe_Sicherung(4)
            txtEng5.ReadOnly = True
            txtEng5.TabStop = False
        End If
        If txtEng6.BackColor = Color.Lime Then
            txtEng6.Text = Vorgabe_Sicherung(5)
            txtEng6.ReadOnly = True
            txtEng6.TabStop = False
        End If
        If txtEng7.BackColor = Color.Lime Then
            txtEng7.Text = Vorgabe_Sicherung(6)
            txtEng7.ReadOnly = True
            txtEng7.TabStop = False
        End If
        If txtEng8.BackColor = Color.Lime Then
            txtEng8.Text = Vorgabe_Sicherung(7)
            txtEng8.ReadOnly = True
            txtEng8.TabStop = False
        End If
        If txtEng9.BackColor = Color.Lime Then
            txtEng9.Text = Vorgabe_Sicherung(8)
            txtEng9.ReadOnly = True
            txtEng9.TabStop = False
        End If
        If txtEng10.BackColor = Color.Lime Then
            txtEng10.Text = Vorgabe_Sicherung(9)
            txtEng10.ReadOnly = True
            txtEng10.TabStop = False
        End If


        If txtDeu1.BackColor = Color.Lime Then
            txtDeu1.Text = Vorgabe_Sicherung(0)
            txtDeu1.ReadOnly = True
            txtDeu1.TabStop = False
        End If
        If txtDeu2.BackColor = Color.Lime Then
            txtDeu2.Text = Vorgabe_Sicherung(1)
            txtDeu2.ReadOnly = True
            txtDeu2.TabStop = False
        End If
        If txtDeu3.BackColor = Color.Lime Then
            txtDeu3.Text = Vorgabe_Sicherung(2)
            txtDeu3.ReadOnly = True
            txtDeu3.TabStop = False
        End If
        If txtDeu4.BackColor = Color.Lime Then
            txtDeu4.Text = Vorgabe_Sicherung(3)
            txtDeu4.ReadOnly = True
            txtDeu4.TabStop = False
        End If
        If txtDeu5.BackColor = Color.Lime Then
            txtDeu5.Text = Vorgabe_Sicherung(4)
            txtDeu5.ReadOnly = True
            txtDeu5.TabStop = False
        End If
        If txtDeu6.BackColor = Color.Lime Then
            txtDeu6.Text = Vorgabe_Sicherung(5)
            txtDeu6.ReadOnly = True
            txtDeu6.TabStop = False
        End If
        If txtDeu7.BackColor = Color.Lime Then
            txtDeu7.Text = Vorgabe_Sicherung(6)
            txtDeu7.ReadOnly = True
            txtDeu7.TabStop = False
        End If
        If txtDeu8.BackColor = Color.Lime Then
            txtDeu8.Text = Vorgabe_Sicherung(7)
            txtDeu8.ReadOnly = True
            txtDeu8.TabStop = False
        End If
        If txtDeu9.BackColor = Color.Lime Then
            txtDeu9.Text = Vorgabe_Sicherung(8)
            txtDeu9.ReadOnly = True
            txtDeu9.TabStop = False
        End If
        If txtDeu10.BackColor = Color.Lime Then
            txtDeu10.Text = Vorgabe_Sicherung(9)
            txtDeu10.ReadOnly = True
            txtDeu10.TabStop = False
        End If

        'nur bei 2 Versuchen: Vorgabe "sperren"

        If My.Settings.cmbFalsche_Vokabel = 2 Or zweiter_Versuch = True Then
            ' Runs when the setting cmbFalsche_Vokabel is 2 or on the second attempt, so in those
            ' cases both language sets pass through the read-only helpers after grading.
            txtEnglisch_ReadOnly_true()
            txtDeutsch_ReadOnly_true()
        End If

        '------------------------------------Vorgabe wieder zurückholen---------------------------------------------------------------
        Array.Copy(Vorgabe_Sicherung, Vorgabe, 10)
    End Sub

    ''' <summary>
    ''' Returns True when IDCounter is a positive multiple of ten, and then cuts the four page
    ''' arrays to exactly IDCounter elements. For example, IDCounter 20 leaves indexes 0 to 19. At
    ''' 0, or at any count that is not a multiple of ten, nothing changes and False is returned.
    ''' </summary>
    Public Function Dyn_Anpassung() As Boolean
        If IDCounter <> 0 And IDCounter Mod 10 = 0 Then

            ' Preserve keeps indexes 0 to IDCounter - 1; anything stored at IDCounter or above is
            ' dropped.
            ReDim Preserve Vokabel_ID(0 To IDCounter - 1)
            ReDim Preserve Vokabel_ID_Kopie(0 To IDCounter - 1)
            ReDim Preserve Wiederholung_ID(0 To IDCounter - 1)
            ReDim Preserve Wiederholung_ID_Kopie(0 To IDCounter - 1)

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Appends IDs to Vokabel_ID from index IDCounter on until the array is full or the stages run
    ''' out. counter selects the stage to resume: 0 to 5 for the due bins, 6 for bin 0, 7 for
    ''' repetitions. Neither field is reset here, and locCommand needs an open connection for
    ''' ExecuteReader.
    ''' </summary>
    Public Sub ID_nach_Priorität_wählen()

        '|||||||||||Vokabel_IDs nach Priorität wählen||||||||||||

        locCommand.Parameters.Add("@Abfrage_Zeit", SqlDbType.DateTime)
        ' Both parameters are removed again by the Clear calls below, which leaves the collection
        ' empty for these Add calls on the next call.
        locCommand.Parameters.Add("@Fach", SqlDbType.Int)

        '-----------------------------------------fällige Aufgaben (nach Prios) ermitteln------------------------------------
        If cbDeutsch.Checked = False Then ' An die Checkbox cbDeutsch angepasst ( Englisch ) 
            ' Unchecked cbDeutsch queries the _En columns, checked the _De columns; the repetition
            ' query below makes the same choice.
            locCommand.CommandText = "SELECT Vokabel_ID FROM Vokabeln WHERE Fach_En=@Fach AND Datum_letzte_Abfrage_En < @Abfrage_Zeit" 'Abfrage nach Vokabeln, die Spätestens am Abfragezeitpunkt abgefragt hätten werden sollen
        Else
            locCommand.CommandText = "SELECT Vokabel_ID FROM Vokabeln WHERE Fach_De=@Fach AND Datum_letzte_Abfrage_De < @Abfrage_Zeit"
        End If
        '-----------------------------------------Befüllung ID-Array mit geeigneten Vokabel_IDs------------------------------------
        While counter < 6 And IDCounter < Vokabel_ID.Length
            ' counter picks both the bin and its time limit: counter 0 queries bin 1 with
            ' Abfrage_Zeit(0), counter 5 queries bin 6 with Abfrage_Zeit(5).
            locCommand.Parameters("@Abfrage_Zeit").Value = Abfrage_Zeit(counter) 'Load Abfragezeitpunkt
            locCommand.Parameters("@Fach").Value = counter + 1
            locDataReader = locCommand.ExecuteReader
            ' Reading stops as soon as the array is full, and Close discards the rows that were
            ' not read.
            While locDataReader.Read And IDCounter < Vokabel_ID.Length
                Vokabel_ID(IDCounter) = CInt(locDataReader.GetValue(0))
                IDCounter = IDCounter + 1
            End While
            ' The reader must be closed before the command runs its next query on the same
            ' connection.
            locDataReader.Close()
            ' counter advances even after a bin that filled the array, so a later call continues
            ' with the next bin.
            counter += 1
        End While
        '-----------------------------------------Voneinander unabhängige IF-Schleifen um zuerst nach Prio abzufragen-----------
        If counter = 6 And IDCounter < Vokabel_ID.Length Then
            '-----------------------Vokabel mit Fach 0 wählen 
            If cbDeutsch.Checked = False Then ' An die Checkbox cbDeutsch angepasst ( Englisch )
                ' Bin 0 words are taken with no date condition.
                locCommand.CommandText = "SELECT Vokabel_ID FROM Vokabeln WHERE Fach_En=0"
            Else
                locCommand.CommandText = "SELECT Vokabel_ID FROM Vokabeln WHERE Fach_De=0"
            End If
            locDataReader = locCommand.ExecuteReader
            While locDataReader.Read And IDCounter < Vokabel_ID.Length
                Vokabel_ID(IDCounter) = CInt(locDataReader.GetValue(0))
                IDCounter = IDCounter + 1
            End While
            ' counter becomes 7, so the repetition stage runs next, in this call if there is still
            ' room or on a later one.
            counter += 1
            locDataReader.Close()
        End If

        ' From here counter is reused as the repetition count Wdh, starting at 0.
        If counter = 7 And IDCounter < Vokabel_ID.Length Then
            '-----------------------Restliche Wiederholungen nachholen---------------------------
            counter = 0
            ' Drops @Abfrage_Zeit and @Fach so only @Wdh is bound to the repetition query.
            locCommand.Parameters.Clear()
            locCommand.Parameters.Add("@Wdh", SqlDbType.Int)

            '----------nach Aktualität der Wiederholungen sortieren
            If cbDeutsch.Checked = True Then ' An die Checkbox cbDeutsch angepasst ( Deutsch )
                ' Besides the ID, the bin and the last-asked date are read and used in the checks
                ' below as columns 1 and 2.
                locCommand.CommandText = "SELECT Vokabel_ID, Fach_De, Datum_letzte_Abfrage_De FROM Vokabeln WHERE Wdh_De = @Wdh"
            Else
                locCommand.CommandText = "SELECT Vokabel_ID, Fach_En, Datum_letzte_Abfrage_En FROM Vokabeln WHERE Wdh_En = @Wdh"
            End If

            '----------befüllen der Wiederholungsliste
            ' Ends when the list is full or after repetition count 254, the last one the Byte
            ' counter can pass; with fewer suitable words the list stays short.
            While IDCounter < Vokabel_ID.Length And counter < 255
                ' Repetition counts are walked upward from 0, so words repeated fewer times are
                ' taken first.
                locCommand.Parameters("@Wdh").Value = counter
                locDataReader = locCommand.ExecuteReader
                While locDataReader.Read And IDCounter < Vokabel_ID.Length
                    '---------------------------Fach muss <> 0 sein
                    If CInt(locDataReader.GetValue(1)) <> 0 Then
                        '---------------------------Fachabfrage: darf natürlich nicht schon im 7. Fach stehen-------------------
                        If CInt(locDataReader.GetValue(1)) <> 7 Then
                            '---------------------------Prüfen ob Aktionsdatum nach Abfragezeitpunkt+Fachzeit---------------------------
                            '---------------------------nach 6 Fächern ist jede Wiederholung fällig-------------------------------------
                            If CDate(locDataReader.GetValue(2)) > Abfrage_Zeit(CInt(locDataReader.GetValue(1)) - 1) Then
                                'Wiederholungsvokabelabfrage:
                                Vokabel_ID(IDCounter) = CInt(locDataReader.GetValue(0))
                                ' For bins 1 to 6 a word is taken only if its last-asked date is
                                ' later than that bin's limit, e.g. a bin-3 word is compared with
                                ' Abfrage_Zeit(2); Wiederholung_ID flags the slot as a repetition.
                                Wiederholung_ID(IDCounter) = True

                                If Dyn_Paketgröße = True Then
                                    ' When the arrays shrink, IDCounter is not advanced and now
                                    ' equals Vokabel_ID.Length, so after this Exit While the outer
                                    ' loop ends too. Example: if the first two stages gave 10 IDs,
                                    ' the first repetition found cuts the page to 10.
                                    If Dyn_Anpassung() = True Then Exit While
                                End If
                                IDCounter = IDCounter + 1
                            End If
                        Else
                            '------------------------------wenn im Fach 7 alle Vokabeln als Wiederholung aufgenommen-------------------
                            Vokabel_ID(IDCounter) = CInt(locDataReader.GetValue(0))
                            ' Bin-7 words skip the date check and are always taken as repetitions.
                            Wiederholung_ID(IDCounter) = True

                            If Dyn_Paketgröße = True Then
                                If Dyn_Anpassung() = True Then Exit While
                            End If
                            IDCounter = IDCounter + 1
                        End If
                    End If
                End While
                locDataReader.Close()
                ' Moves on to the next repetition count once all rows of this count are read or
                ' the array is full.
                counter += 1
            End While
        End If
        ' Leaves locCommand with no parameters at the end of each call that completes, so the Add
        ' calls at the top start on an empty collection.
        locCommand.Parameters.Clear()
    End Sub

End Class
