''' <summary>
''' Help > AUTO Updater: what Game Manager > AUTO UPDATER does.
''' </summary>
Public Class About_jammer

    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub
End Class
