Public Class ftTeachAbout

    Private Sub ftTeachAbout_Load(ByVal sender As Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load
        lblName.Text = My.Application.Info.ProductName
        lblVersion.Text = "Version " + My.Application.Info.Version.ToString
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
