Public Class Dialog2

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        '## Show the passwords only with the right program password
        If TextBox1.Text = My.Settings.programpassword Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        End If
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.Close()
    End Sub

    Private Sub Dialog2_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        '## Wrong password, cancel or close box: the passwords stay hidden
        If Me.DialogResult <> System.Windows.Forms.DialogResult.OK Then
            My.Settings.passchar = True
            My.Settings.Save()
        End If
        Form1.checkpass()
    End Sub
End Class
