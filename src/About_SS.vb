''' <summary>
''' Help > About this App: the program's name and version.
''' </summary>
Public Class About_SS

    Private Sub About_SS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Label1.Text = My.Application.Info.Title & " " & My.Application.Info.Version.ToString()
    End Sub

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
