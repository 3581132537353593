''' <summary>
''' Fills the version label from the Version setting, after the word バージョン, when the form loads.
''' </summary>
Public Class FormAbout

    Private Sub FormAbout_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lblVersion.Text = "バージョン " & My.Settings.Version
    End Sub

End Class
