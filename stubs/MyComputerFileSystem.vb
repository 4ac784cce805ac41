' Stand-in for one member of Visual Basic's run-time on Mono: My.Computer.FileSystem.DeleteFile(file,
' UIOption, RecycleOption) calls DeleteDirectory there and throws. MIROREN's callers stay as they
' are; this hands the call to Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile, which works.
Imports Microsoft.VisualBasic.FileIO

Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MyFileSystem
    End Class

    Friend Class MyFileSystem
        Public Sub DeleteFile(ByVal file As String, ByVal showUI As UIOption, ByVal recycle As RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
