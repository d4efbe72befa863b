''' <summary>
''' Fills the about box with the main window's title and the application version; OK closes the box.
''' </summary>
Public Class about

    Private Sub about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbTitle.Text = main.Text
        lbVersion.Text = "Version " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub
End Class
