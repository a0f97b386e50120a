Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Title, version and description come from the assembly, as set in the project file.
        Me.Text = "About " & My.Application.Info.Title
        titleLabel.Text = My.Application.Info.Title
        versionLabel.Text = "Version " & My.Application.Info.Version.ToString()
        descriptionLabel.Text = My.Application.Info.Description
        Me.CenterToScreen()

    End Sub

    Private Sub okBttn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okBttn.Click

        Me.Close()

    End Sub

End Class
