''' <summary>
''' An about window: on load it puts "About" and the application's title in its caption and fills
''' the title and version labels, and the OK button closes it.
''' </summary>
Public Class AboutATRP

    Private Sub AboutATRP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title and version come from the assembly's own information.
        Me.Text = "About " & My.Application.Info.Title
        LabelTitle.Text = My.Application.Info.Title
        LabelVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub AboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutOK.Click
        Me.Close()
    End Sub

End Class
