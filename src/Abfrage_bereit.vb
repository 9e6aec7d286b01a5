''' <summary>
''' Modal prompt that lets the user start or decline a run, reported through DialogResult. Load
''' restores the checkbox from My.Settings and FormClosed saves it back; a close without either
''' button is routed through the decline handler.
''' </summary>
Public Class Abfrage_bereit

    ''' <summary>
    ''' Marks that a button chose the result, so FormClosed skips its fallback.
    ''' </summary>
    Dim Button_clicked As Boolean

    Private Sub Abfrage_bereit_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Button_clicked = False Then
            ' Closing by the window frame counts as declining, giving Cancel or Abort from the
            ' checkbox.
            btnAbfrage_nicht_starten_Click(Nothing, Nothing)
        End If
        My.Settings.cbErneut_erinnern = cbErneut_erinnern.Checked
    End Sub

    Private Sub Abfrage_bereit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        cbErneut_erinnern.Checked = My.Settings.cbErneut_erinnern
        Me.BringToFront()
        btnAbfrage_starten.Focus()
    End Sub

    Private Sub btnAbfrage_starten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbfrage_starten.Click
        ' Set before DialogResult: under Mono, setting it on a modal form already raises FormClosed.
        Button_clicked = True
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnAbfrage_nicht_starten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbfrage_nicht_starten.Click
        ' Set before DialogResult and Close so FormClosed skips the fallback.
        Button_clicked = True
        ' Checked gives Cancel and unchecked gives Abort, so the caller can tell the two declines
        ' apart.
        If cbErneut_erinnern.Checked Then
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End If
        Me.Close()
    End Sub

End Class
