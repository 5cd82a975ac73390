' Stand-in for patch2.exe, the FOV patcher: called as "patch2.exe file $offset $byte" (both in hex
' after "$"), it writes that byte at that offset of that file and exits; a file shorter than the
' offset is extended.
Module patch2
    Sub Main(args As String())
        Dim offset As Long = Convert.ToInt64(args(1).TrimStart("$"c), 16)
        Dim value As Byte = Convert.ToByte(args(2).TrimStart("$"c), 16)
        Using target As New FileStream(args(0), FileMode.Open, FileAccess.Write)
            target.Seek(offset, SeekOrigin.Begin)
            target.WriteByte(value)
        End Using
    End Sub
End Module
