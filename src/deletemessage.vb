''' <summary>
''' Asks before deleting the selected Form1 entry: Yes calls Form1.delete, No only closes. Any way
''' of closing re-enables Form1 and its delete button, and a ticked don't-ask box is saved.
''' </summary>
Public Class deletemessage

    Private Sub YesButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YesButton.Click
        '## Delete the selected entry
        Form1.delete()
        Me.Close()
    End Sub

    Private Sub NoButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This also runs on the close box, so the checkbox is kept even without Yes or No.
    ''' </summary>
    Private Sub deletemessage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '## Don't ask again, and give Form1 back to the user
        If DontAskCheckBox.Checked = True Then
            My.Settings.deletemessage = True
            My.Settings.Save()
        End If
        Form1.Enabled = True
        Form1.DeleteItem.Enabled = True
    End Sub
End Class
