Public Class about

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '## Title, version and copyright of the program
        LabelTitle.Text = My.Application.Info.Title
        ' Version.ToString gives the dotted parts, such as 1.0.0.0.
        LabelVersion.Text = "Version " + My.Application.Info.Version.ToString
        LabelCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
