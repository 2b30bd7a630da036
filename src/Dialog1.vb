''' <summary>
''' Replaces the saved program password only when TextBox1 matches the current one: it stores
''' TextBox2 at once and closes with OK, while a mismatch keeps the dialog open showing an error.
''' </summary>
Public Class Dialog1

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '## Change the program password, only with the right current one
        If TextBox1.Text = My.Settings.programpassword Then
            My.Settings.programpassword = TextBox2.Text
            My.Settings.Save()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Label3.Text = "Wrong password"
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
