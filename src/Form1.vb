''' <summary>
''' Sends the text box's selection, or all its text when nothing is selected, to a spell-check
''' dialog, and writes the result back there only when the dialog returns OK.
''' </summary>
Public Class Form1

    Private Sub btnSpellCheck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSpellCheck.Click
        Dim CheckText As String
        Dim Spell As UltimateSpellDialog = New UltimateSpellDialog()

        If txtToSpellCheck.SelectedText <> "" Then
            CheckText = txtToSpellCheck.SelectedText
        Else
            CheckText = txtToSpellCheck.Text
        End If
        Spell.SetTextToSpellCheck(CheckText)

        If Spell.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' Checking the selection again picks the same target, so an empty selection replaces
            ' the whole text.
            If txtToSpellCheck.SelectedText = "" Then
                txtToSpellCheck.Text = Spell.GetTextToSpellCheck()
            Else
                txtToSpellCheck.SelectedText = Spell.GetTextToSpellCheck()
            End If
        End If

        ' A form shown with ShowDialog is not disposed when it closes, so it is released here.
        Spell.Dispose()

    End Sub
End Class
