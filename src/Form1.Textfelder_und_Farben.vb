' Manages ten numbered rows of text boxes (Eng, Deu, Wortart, Hinweis, Fach) on Form1: it blanks
' them, decides which language column takes input, and colors rows. Textfelder_leeren empties
' every row, resets the Wortart and Fach backgrounds, then calls Textfelder_anpassen, which reads
' cbDeutsch to pick the editable column. Farben_anpassen colors each Fach box from the shared
' Wiederholung and Wortart arrays. It then copies the Wortart box texts into Feld and fills
' Feld_Color to color those boxes by their leading word. Array index i always maps to box number
' i+1.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives all ten Fach boxes the neutral control background. Farben_anpassen calls this first,
    ''' so any row it does not color falls back to this color.
    ''' </summary>
    Public Sub txtFach_BackColor_Control()
        txtFach1.BackColor = SystemColors.Control
        txtFach2.BackColor = SystemColors.Control
        txtFach3.BackColor = SystemColors.Control
        txtFach4.BackColor = SystemColors.Control
        txtFach5.BackColor = SystemColors.Control
        txtFach6.BackColor = SystemColors.Control
        txtFach7.BackColor = SystemColors.Control
        txtFach8.BackColor = SystemColors.Control
        txtFach9.BackColor = SystemColors.Control
        txtFach10.BackColor = SystemColors.Control
    End Sub
    ''' <summary>
    ''' Each of the five *_Text_leer methods blanks one column of ten boxes. Textfelder_leeren is
    ''' the caller that runs them together.
    ''' </summary>
    Public Sub txtEnglisch_Text_leer()
        txtEng1.Text = ""
        txtEng2.Text = ""
        txtEng3.Text = ""
        txtEng4.Text = ""
        txtEng5.Text = ""
        txtEng6.Text = ""
        txtEng7.Text = ""
        txtEng8.Text = ""
        txtEng9.Text = ""
        txtEng10.Text = ""
    End Sub
    Public Sub txtDeutsch_Text_leer()
        txtDeu1.Text = ""
        txtDeu2.Text = ""
        txtDeu3.Text = ""
        txtDeu4.Text = ""
        txtDeu5.Text = ""
        txtDeu6.Text = ""
        txtDeu7.Text = ""
        txtDeu8.Text = ""
        txtDeu9.Text = ""
        txtDeu10.Text = ""
    End Sub
    Public Sub txtWortart_Text_leer()
        txtWortart1.Text = ""
        txtWortart2.Text = ""
        txtWortart3.Text = ""
        txtWortart4.Text = ""
        txtWortart5.Text = ""
        txtWortart6.Text = ""
        txtWortart7.Text = ""
        txtWortart8.Text = ""
        txtWortart9.Text = ""
        txtWortart10.Text = ""
    End Sub
    Public Sub txtHinweis_Text_leer()
        txtHinweis1.Text = ""
        txtHinweis2.Text = ""
        txtHinweis3.Text = ""
        txtHinweis4.Text = ""
        txtHinweis5.Text = ""
        txtHinweis6.Text = ""
        txtHinweis7.Text = ""
        txtHinweis8.Text = ""
        txtHinweis9.Text = ""
        txtHinweis10.Text = ""
    End Sub
    Public Sub txtFach_Text_leer()
        txtFach1.Text = ""
        txtFach2.Text = ""
        txtFach3.Text = ""
        txtFach4.Text = ""
        txtFach5.Text = ""
        txtFach6.Text = ""
        txtFach7.Text = ""
        txtFach8.Text = ""
        txtFach9.Text = ""
        txtFach10.Text = ""
    End Sub
    ''' <summary>
    ''' The two branches mirror each other. Checked makes the Deu boxes editable with a Window
    ''' background and takes the Eng boxes out of the tab order with a Control background. Unchecked
    ''' does the reverse, so the two columns are always in opposite states.
    ''' </summary>
    Public Sub Textfelder_anpassen()
        If cbDeutsch.Checked = True Then
            txtDeutsch_BackColor_Window()
            txtEnglisch_BackColor_Control()
            txtEnglisch_ReadOnly_true()
            txtEnglisch_TabStop_false()
            txtDeutsch_ReadOnly_false()
            txtDeutsch_TabStop_true()
        Else
            txtEnglisch_BackColor_Window()
            txtDeutsch_BackColor_Control()
            txtDeutsch_ReadOnly_true()
            txtDeutsch_TabStop_false()
            txtEnglisch_ReadOnly_false()
            txtEnglisch_TabStop_true()
        End If
    End Sub
    ''' <summary>
    ''' The texts are blanked before the backgrounds are reset, and Textfelder_anpassen runs last.
    ''' That way a cleared form always ends with the language column that matches the current
    ''' cbDeutsch state.
    ''' </summary>
    Public Sub Textfelder_leeren()
        txtEnglisch_Text_leer()
        txtDeutsch_Text_leer()
        txtWortart_Text_leer()
        txtHinweis_Text_leer()
        txtFach_Text_leer()
        txtWortart_BackColor_Control()
        txtFach_BackColor_Control()
        Textfelder_anpassen()
    End Sub
    ''' <summary>
    ''' The Fach colors come from the arrays, while the Wortart colors come from the current box
    ''' texts. Because of this, the two halves can disagree if the arrays and boxes are out of step.
    ''' </summary>
    Public Sub Farben_anpassen()
        txtFach_BackColor_Control()
        ' A slot whose Wortart entry is "" matches neither branch, so its box keeps the Control
        ' color set just above, whatever Wiederholung holds. Otherwise True gives SandyBrown and
        ' False gives LimeGreen.
        If Wiederholung(0) = True And Wortart(0) <> "" Then
            txtFach1.BackColor = Color.SandyBrown
        ElseIf Wiederholung(0) = False And Wortart(0) <> "" Then
            txtFach1.BackColor = Color.LimeGreen
        End If
        If Wiederholung(1) = True And Wortart(1) <> "" Then
            txtFach2.BackColor = Color.SandyBrown
        ElseIf Wiederholung(1) = False And Wortart(1) <> "" Then
            txtFach2.BackColor = Color.LimeGreen
        End If
        If Wiederholung(2) = True And Wortart(2) <> "" Then
            txtFach3.BackColor = Color.SandyBrown
        ElseIf Wiederholung(2) = False And Wortart(2) <> "" Then
            txtFach3.BackColor = Color.LimeGreen
        End If
        If Wiederholung(3) = True And Wortart(3) <> "" Then
            txtFach4.BackColor = Color.SandyBrown
        ElseIf Wiederholung(3) = False And Wortart(3) <> "" Then
            txtFach4.BackColor = Color.LimeGreen
        End If
        If Wiederholung(4) = True And Wortart(4) <> "" Then
            txtFach5.BackColor = Color.SandyBrown
        ElseIf Wiederholung(4) = False And Wortart(4) <> "" Then
            txtFach5.BackColor = Color.LimeGreen
        End If
        If Wiederholung(5) = True And Wortart(5) <> "" Then
            txtFach6.BackColor = Color.SandyBrown
        ElseIf Wiederholung(5) = False And Wortart(5) <> "" Then
            txtFach6.BackColor = Color.LimeGreen
        End If
        If Wiederholung(6) = True And Wortart(6) <> "" Then
            txtFach7.BackColor = Color.SandyBrown
        ElseIf Wiederholung(6) = False And Wortart(6) <> "" Then
            txtFach7.BackColor = Color.LimeGreen
        End If
        If Wiederholung(7) = True And Wortart(7) <> "" Then
            txtFach8.BackColor = Color.SandyBrown
        ElseIf Wiederholung(7) = False And Wortart(7) <> "" Then
            txtFach8.BackColor = Color.LimeGreen
        End If
        If Wiederholung(8) = True And Wortart(8) <> "" Then
            txtFach9.BackColor = Color.SandyBrown
        ElseIf Wiederholung(8) = False And Wortart(8) <> "" Then
            txtFach9.BackColor = Color.LimeGreen
        End If
        If Wiederholung(9) = True And Wortart(9) <> "" Then
            txtFach10.BackColor = Color.SandyBrown
        ElseIf Wiederholung(9) = False And Wortart(9) <> "" Then
            txtFach10.BackColor = Color.LimeGreen
        End If

        ' Feld is filled from the boxes rather than the Wortart array, so the coloring follows
        ' whatever text is currently shown, including user edits.
        Feld(0) = txtWortart1.Text
        Feld(1) = txtWortart2.Text
        Feld(2) = txtWortart3.Text
        Feld(3) = txtWortart4.Text
        Feld(4) = txtWortart5.Text
        Feld(5) = txtWortart6.Text
        Feld(6) = txtWortart7.Text
        Feld(7) = txtWortart8.Text
        Feld(8) = txtWortart9.Text
        Feld(9) = txtWortart10.Text

        Array.Clear(Feld_Color, 0, 10)

        ' Each slot starts as Control, and the first matching prefix wins. StartsWith is
        ' case-sensitive here, so "Verb, unregelmäßig" becomes DodgerBlue, while "verb" or " Verb"
        ' stays Control. Konjunktion and Präposition share Violet.
        For i As Integer = 0 To 9 Step 1
            Feld_Color(i) = SystemColors.Control

            If Feld(i).StartsWith("Nomen") Then
                Feld_Color(i) = Color.OrangeRed
            ElseIf Feld(i).StartsWith("Verb") Then
                Feld_Color(i) = Color.DodgerBlue
            ElseIf Feld(i).StartsWith("Adjektiv") Then
                Feld_Color(i) = Color.Yellow
            ElseIf Feld(i).StartsWith("Adverb") Then
                Feld_Color(i) = Color.Gold
            ElseIf Feld(i).StartsWith("Konjunktion") Then
                Feld_Color(i) = Color.Violet
            ElseIf Feld(i).StartsWith("Präposition") Then
                Feld_Color(i) = Color.Violet
            End If

        Next

        ' The computed colors are applied only after the whole loop has run, one per Wortart box,
        ' in the same index order.
        txtWortart1.BackColor = Feld_Color(0)
        txtWortart2.BackColor = Feld_Color(1)
        txtWortart3.BackColor = Feld_Color(2)
        txtWortart4.BackColor = Feld_Color(3)
        txtWortart5.BackColor = Feld_Color(4)
        txtWortart6.BackColor = Feld_Color(5)
        txtWortart7.BackColor = Feld_Color(6)
        txtWortart8.BackColor = Feld_Color(7)
        txtWortart9.BackColor = Feld_Color(8)
        txtWortart10.BackColor = Feld_Color(9)
    End Sub
End Class
