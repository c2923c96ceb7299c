Public Class frmAbout

    Private Sub frmAbout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "About " & My.Application.Info.Title
        Me.Icon = My.Resources.Icon
        ' The picture box takes an Image, not an Icon, so the icon is converted to a bitmap first.
        picIcon.Image = My.Resources.Icon.ToBitmap()
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "Version " & My.Application.Info.Version.ToString
        lblDescription.Text = My.Application.Info.Description
        lblCopyright.Text = My.Application.Info.Copyright
    End Sub

End Class
