<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A copy of the stand-in game folder laid out as the start command does, made the current
''' directory, with the main window's default instance started in it. Error boxes are closed as
''' they open, and their captions and messages are kept in Errors.
''' </summary>
Public MustInherit Class Game
    Implements IDisposable

    Protected ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "stalkersoup-" & Guid.NewGuid().ToString("N"))

    ''' <summary>The fifteen lines of stalkersoup.dat, in the order ss_save_settings writes them.</summary>
    Protected Settings As String() = {"3072", "True", "True", "False", "True", "False", "False", "3", "0", "True", "False", "False", "False", "False", "0"}

    Protected ReadOnly Errors As New List(Of String)

    Private WithEvents BoxCloser As New System.Windows.Forms.Timer With {.Interval = 50}

    Protected Sub New()
        Dim built As String = AppDomain.CurrentDomain.BaseDirectory
        Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(Path.Combine(built, "game"), Root)
        For Each binDir As String In {"bin", "bin_DX11", "bin_DX11_SweetFX"}
            File.Copy(Path.Combine(built, "XR_3DA.exe"), Path.Combine(Root, binDir, "XR_3DA.exe"))
            File.Copy(Path.Combine(built, "patch2.exe"), Path.Combine(Root, binDir, "patch2.exe"))
        Next
        File.Copy(Path.Combine(built, "updateSS.exe"), Path.Combine(Root, "updateSS.exe"))
        Directory.SetCurrentDirectory(Root)
        BoxCloser.Start()
    End Sub

    ''' <summary>Writes Settings to stalkersoup.dat, unless told to keep the file, and shows the main window.</summary>
    Protected Function Start(Optional keepSettings As Boolean = False) As ssmain
        If Not keepSettings Then File.WriteAllLines(Path.Combine(Root, "stalkersoup.dat"), Settings)
        Dim main As ssmain = STALKERSOUP.My.MyProject.Forms.ssmain
        main.Show()
        Return main
    End Function

    ''' <summary>Clicks a menu item, then returns to the game folder as the program does to its own.</summary>
    Protected Sub Click(ParamArray items As ToolStripItem())
        For Each item As ToolStripItem In items
            item.PerformClick()
            Directory.SetCurrentDirectory(Root)
        Next
    End Sub

    ''' <summary>Puts a shell script under Root in the place of a program that the launcher starts.</summary>
    Protected Sub Script(name As String, body As String)
        File.WriteAllText(Path.Combine(Root, name), "#!/bin/sh" & vbLf & body & vbLf)
        Process.Start("chmod", "+x " & Path.Combine(Root, name)).WaitForExit()
    End Sub

    Protected Function InGame(name As String) As String
        Return File.ReadAllText(Path.Combine(Root, name))
    End Function

    ''' <summary>Waits for the engine stand-in to append its arguments to launch.log in that folder.</summary>
    Protected Function Launched(folder As String) As String
        Dim log As String = Path.Combine(Root, folder, "launch.log")
        For tries As Integer = 1 To 200
            Dim text As String = If(File.Exists(log), File.ReadAllText(log), "")
            If text.EndsWith(Environment.NewLine) Then Return text.TrimEnd()
            Threading.Thread.Sleep(100)
        Next
        Return Nothing
    End Function

    Private Sub BoxCloser_Tick(sender As Object, e As EventArgs) Handles BoxCloser.Tick
        For Each box As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If box.GetType().Name = "MessageBoxForm" Then
                Errors.Add(box.Text & ": " & box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                box.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        BoxCloser.Stop()
        STALKERSOUP.My.MyProject.Forms.ssmain.Close()
        Directory.SetCurrentDirectory(Path.GetTempPath())
        Directory.Delete(Root, True)
    End Sub
End Class
