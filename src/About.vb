''' <summary>
''' Dialog whose load handler sets the window title, heading and version label from the
''' application's assembly information.
''' </summary>
Public Class About

    Private Sub About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "關於 " & My.Application.Info.Title
        lblTitle.Text = My.Application.Info.Title
        lblVersion.Text = "版本 " & My.Application.Info.Version.ToString()
    End Sub

End Class
