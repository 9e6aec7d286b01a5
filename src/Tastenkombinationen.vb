''' <summary>
''' Lets the user edit eight keyboard shortcut texts kept in application settings, each in its own
''' text box, by pressing the keys instead of typing them. A scan button puts its box into capture
''' mode, which is marked only by the box's Window back color, and disables all scan buttons and OK.
''' During capture the form's KeyDown handler builds the combination text from the modifiers in the
''' order pressed plus one letter. Each KeyDown in the box saves the old text once and shows the
''' text built so far, and a key release in the box ends capture, restoring the old text if no
''' letter was accepted. OK writes the eight texts back to the settings; cancel writes nothing.
''' </summary>
Public Class Tastenkombinationen
    ''' <summary>
    ''' Text the box held before the capture, restored by Textbox_KeyUp when no valid combination
    ''' was finished.
    ''' </summary>
    Private Value_save As String
    ''' <summary>
    ''' Set on the first KeyDown of a capture so later KeyDowns, which already show partial text, do
    ''' not overwrite the saved original; Textbox_KeyUp also requires it before ending a capture.
    ''' </summary>
    Private Value_saved As Boolean
    ''' <summary>
    ''' Combination text built by the form's KeyDown handler, such as "Alt + " after Alt alone;
    ''' cleared at the end of each capture.
    ''' </summary>
    Private new_Value As String
    ''' <summary>
    ''' The modifier flags record which modifiers are already in new_Value, so a held key that
    ''' repeats its KeyDown adds its name only once.
    ''' </summary>
    Private Control As Boolean
    Private Alt As Boolean
    Private Shift As Boolean
    Private LWin As Boolean
    Private RWin As Boolean
    ''' <summary>
    ''' True once a letter has been appended; after that the form's KeyDown handler leaves new_Value
    ''' unchanged.
    ''' </summary>
    Private Letter As Boolean
    ''' <summary>
    ''' Turning the scan buttons off is also how the form's KeyDown handler knows a capture is
    ''' running, since it tests Scan0.Enabled.
    ''' </summary>
    Public Sub Scan_Enable_False()
        Scan0.Enabled = False
        Scan1.Enabled = False
        Scan2.Enabled = False
        Scan3.Enabled = False
        Scan4.Enabled = False
        Scan5.Enabled = False
        Scan6.Enabled = False
        Scan7.Enabled = False
    End Sub
    Public Sub Scan_Enable_True()
        Scan0.Enabled = True
        Scan1.Enabled = True
        Scan2.Enabled = True
        Scan3.Enabled = True
        Scan4.Enabled = True
        Scan5.Enabled = True
        Scan6.Enabled = True
        Scan7.Enabled = True
    End Sub
    ''' <summary>
    ''' Gives every box the Control color, which ends capture mode for all of them, because the
    ''' handlers treat only a Window-colored box as capturing.
    ''' </summary>
    Public Sub txtComb_Backcolor_Control()
        txtComb0.BackColor = SystemColors.Control
        txtComb1.BackColor = SystemColors.Control
        txtComb2.BackColor = SystemColors.Control
        txtComb3.BackColor = SystemColors.Control
        txtComb4.BackColor = SystemColors.Control
        txtComb5.BackColor = SystemColors.Control
        txtComb6.BackColor = SystemColors.Control
        txtComb7.BackColor = SystemColors.Control
    End Sub

    ''' <summary>
    ''' Copies all eight boxes to settings in a fixed pairing; the same pairing must be kept in
    ''' Tastenkombinationen_Load or shortcuts would swap places.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        My.Settings.Vokabelliste_öffnen = txtComb0.Text
        My.Settings.Einstellungen_öffnen = txtComb1.Text
        My.Settings.Vokabeln_einlesen = txtComb2.Text
        My.Settings.Eingabe_prüfen = txtComb3.Text
        My.Settings.Abfrage_abbrechen = txtComb4.Text
        My.Settings.erste_Zeile = txtComb5.Text
        My.Settings.Deutsch_Englisch = txtComb6.Text
        My.Settings.Programm_beenden = txtComb7.Text

        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' The box texts are discarded, so the settings keep the values read at load.
    ''' </summary>
    Private Sub btnAbbrechen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbbrechen.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Fills the boxes from settings in the same order that btnOK_Click writes them back.
    ''' </summary>
    Private Sub Tastenkombinationen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComb0.Text = My.Settings.Vokabelliste_öffnen
        txtComb1.Text = My.Settings.Einstellungen_öffnen
        txtComb2.Text = My.Settings.Vokabeln_einlesen
        txtComb3.Text = My.Settings.Eingabe_prüfen
        txtComb4.Text = My.Settings.Abfrage_abbrechen
        txtComb5.Text = My.Settings.erste_Zeile
        txtComb6.Text = My.Settings.Deutsch_Englisch
        txtComb7.Text = My.Settings.Programm_beenden
    End Sub

    ''' <summary>
    ''' Scan1_Click to Scan7_Click repeat this for their own box. OK stays disabled so a half-built
    ''' combination cannot be saved before Textbox_KeyUp ends the capture.
    ''' </summary>
    Private Sub Scan0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan0.Click
        Scan_Enable_False()
        txtComb0.BackColor = SystemColors.Window
        txtComb0.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan1.Click
        Scan_Enable_False()
        txtComb1.BackColor = SystemColors.Window
        txtComb1.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan2.Click
        Scan_Enable_False()
        txtComb2.BackColor = SystemColors.Window
        txtComb2.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan3.Click
        Scan_Enable_False()
        txtComb3.BackColor = SystemColors.Window
        txtComb3.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan4.Click
        Scan_Enable_False()
        txtComb4.BackColor = SystemColors.Window
        txtComb4.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan5.Click
        Scan_Enable_False()
        txtComb5.BackColor = SystemColors.Window
        txtComb5.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan6.Click
        Scan_Enable_False()
        txtComb6.BackColor = SystemColors.Window
        txtComb6.Focus()
        btnOK.Enabled = False
    End Sub

    Private Sub Scan7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Scan7.Click
        Scan_Enable_False()
        txtComb7.BackColor = SystemColors.Window
        txtComb7.Focus()
        btnOK.Enabled = False
    End Sub

    ''' <summary>
    ''' The KeyDown, KeyUp and Leave handlers of all eight boxes forward to the shared routines,
    ''' which act only when the passed box is in capture mode.
    ''' </summary>
    Private Sub txtComb0_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb0.KeyDown
        Textbox_KeyDown(txtComb0)
    End Sub

    Private Sub txtComb1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb1.KeyDown
        Textbox_KeyDown(txtComb1)
    End Sub

    Private Sub txtComb2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb2.KeyDown
        Textbox_KeyDown(txtComb2)
    End Sub

    Private Sub txtComb3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb3.KeyDown
        Textbox_KeyDown(txtComb3)
    End Sub

    Private Sub txtComb4_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb4.KeyDown
        Textbox_KeyDown(txtComb4)
    End Sub

    Private Sub txtComb5_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb5.KeyDown
        Textbox_KeyDown(txtComb5)
    End Sub

    Private Sub txtComb6_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb6.KeyDown
        Textbox_KeyDown(txtComb6)
    End Sub

    Private Sub txtComb7_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb7.KeyDown
        Textbox_KeyDown(txtComb7)
    End Sub

    Private Sub txtComb0_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb0.KeyUp
        Textbox_KeyUp(txtComb0)
    End Sub

    Private Sub txtComb1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb1.KeyUp
        Textbox_KeyUp(txtComb1)
    End Sub

    Private Sub txtComb2_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb2.KeyUp
        Textbox_KeyUp(txtComb2)
    End Sub

    Private Sub txtComb3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb3.KeyUp
        Textbox_KeyUp(txtComb3)
    End Sub

    Private Sub txtComb4_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb4.KeyUp
        Textbox_KeyUp(txtComb4)
    End Sub

    Private Sub txtComb5_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb5.KeyUp
        Textbox_KeyUp(txtComb5)
    End Sub

    Private Sub txtComb6_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb6.KeyUp
        Textbox_KeyUp(txtComb6)
    End Sub

    Private Sub txtComb7_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtComb7.KeyUp
        Textbox_KeyUp(txtComb7)
    End Sub

    Private Sub txtComb0_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb0.Leave
        Textbox_Leave(txtComb0)
    End Sub

    Private Sub txtComb1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb1.Leave
        Textbox_Leave(txtComb1)
    End Sub

    Private Sub txtComb2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb2.Leave
        Textbox_Leave(txtComb2)
    End Sub

    Private Sub txtComb3_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb3.Leave
        Textbox_Leave(txtComb3)
    End Sub

    Private Sub txtComb4_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb4.Leave
        Textbox_Leave(txtComb4)
    End Sub

    Private Sub txtComb5_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb5.Leave
        Textbox_Leave(txtComb5)
    End Sub

    Private Sub txtComb6_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb6.Leave
        Textbox_Leave(txtComb6)
    End Sub

    Private Sub txtComb7_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtComb7.Leave
        Textbox_Leave(txtComb7)
    End Sub

    Public Sub Textbox_KeyDown(ByRef Textbox As TextBox)
        ' Boxes not in capture mode keep their text, so ordinary key presses do not change them.
        If Textbox.BackColor = SystemColors.Window Then
            If Not Value_saved Then
                Value_save = Textbox.Text
                Value_saved = True
            End If

            ' Replaces the box text with the combination so far; if no modifier has been pressed
            ' yet, new_Value is empty and the box shows nothing.
            Textbox.Text = new_Value
        End If
    End Sub

    ''' <summary>
    ''' Releasing any key ends the capture, even a modifier released before a letter. A release
    ''' without a key pressed in the box, such as that of Enter on a scan button, is not part of it.
    ''' </summary>
    Public Sub Textbox_KeyUp(ByRef Textbox As TextBox)
        ' Value_saved being False means no key went down in this box since capture began, so the
        ' release is ignored and capture continues.
        If Textbox.BackColor = SystemColors.Window And Value_saved Then
            ' For example, pressing and releasing Shift alone leaves Letter False, so the old text
            ' returns; an empty box likewise gets its old text back.
            If Textbox.Text = "" Or Letter = False Then
                Textbox.Text = Value_save
            End If
            ' All capture state is reset here so the next scan starts with no modifiers, no letter
            ' and an empty new_Value.
            Value_saved = False
            Control = False
            Alt = False
            Shift = False
            LWin = False
            RWin = False
            Letter = False
            new_Value = ""

            ' Leaves capture mode: the scan buttons and OK come back and every box returns to the
            ' Control color.
            Scan_Enable_True()
            txtComb_Backcolor_Control()
            btnOK.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' While a box is capturing, moving the focus away is undone so the key presses keep reaching
    ''' this box.
    ''' </summary>
    Public Sub Textbox_Leave(ByRef Textbox As TextBox)
        If Textbox.BackColor = SystemColors.Window Then
            Textbox.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handles key presses for the form and only acts while the scan buttons are off, that is,
    ''' during a capture.
    ''' </summary>
    Private Sub Tastenkombinationen_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If Scan0.Enabled = False Then
            ' Modifiers count only before the letter, so the letter always ends the combination
            ' text.
            If Letter = False Then
                Select Case e.KeyCode
                    Case Keys.ControlKey
                        ' For example, Strg held with auto-repeat fires KeyDown many times but
                        ' adds "Strg + " once.
                        If Not Control Then
                            new_Value = new_Value + "Strg + "
                            Control = True
                        End If
                    Case Keys.Menu
                        If Not Alt Then
                            new_Value = new_Value + "Alt + "
                            Alt = True
                        End If
                    Case Keys.ShiftKey
                        If Not Shift Then
                            new_Value = new_Value + "Shift + "
                            Shift = True
                        End If
                    Case Keys.LWin
                        If Not LWin Then
                            new_Value = new_Value + "LWin + "
                            LWin = True
                        End If
                    Case Keys.RWin
                        If Not RWin Then
                            new_Value = new_Value + "RWin + "
                            RWin = True
                        End If
                End Select
            End If

            ' Keys.A to Keys.Z have single letters as names. At least one modifier is required.
            ' For example, Strg then Shift then S gives "Strg + Shift + S".
            If e.KeyCode >= Keys.A And e.KeyCode <= Keys.Z And Letter = False And (Control = True Or Alt = True Or Shift = True Or LWin = True Or RWin = True) Then
                ' The candidate is compared with the text of all eight boxes; on a match the
                ' letter is ignored, Letter stays False and the release restores the old text, so
                ' two entries never get the same combination this way.
                If new_Value + e.KeyCode.ToString <> txtComb0.Text And new_Value + e.KeyCode.ToString <> txtComb1.Text And new_Value + e.KeyCode.ToString <> txtComb2.Text And new_Value + e.KeyCode.ToString <> txtComb3.Text And new_Value + e.KeyCode.ToString <> txtComb4.Text And new_Value + e.KeyCode.ToString <> txtComb5.Text And new_Value + e.KeyCode.ToString <> txtComb6.Text And new_Value + e.KeyCode.ToString <> txtComb7.Text Then
                    ' The enum name of the key, such as "S", completes the text shown on the next
                    ' KeyDown in the box.
                    new_Value = new_Value + e.KeyCode.ToString
                    Letter = True
                End If
            End If
        End If
    End Sub
End Class
