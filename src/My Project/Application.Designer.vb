Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' The start form is the default instance, which ss_tools writes the status and captions to.
        ''' </summary>
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.STALKERSOUP.ssmain
        End Sub
    End Class
End Namespace
