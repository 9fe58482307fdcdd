' Stand-in for My.Computer.FileSystem. Mono's Microsoft.VisualBasic sends
' My.Computer.FileSystem.DeleteFile(file, showUI, recycle) to DeleteDirectory, so Temp delete and
' Temp all delete fail there. This part of the compiler's My.MyComputer shadows FileSystem with the
' members that Notepad.vb calls, each handing on to Microsoft.VisualBasic.FileIO.FileSystem.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MyFileSystem
    End Class

    Friend Class MyFileSystem
        Public Function ReadAllText(file As String, encoding As System.Text.Encoding) As String
            Return FileIO.FileSystem.ReadAllText(file, encoding)
        End Function

        Public Sub WriteAllText(file As String, text As String, append As Boolean, encoding As System.Text.Encoding)
            FileIO.FileSystem.WriteAllText(file, text, append, encoding)
        End Sub

        Public Function GetFiles(directory As String, searchType As FileIO.SearchOption, ParamArray wildcards As String()) As ObjectModel.ReadOnlyCollection(Of String)
            Return FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Sub DeleteFile(file As String, showUI As FileIO.UIOption, recycle As FileIO.RecycleOption)
            FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
