' Stand-in for the GetAllFiles library, which can't be had here: CustomDirectory.GetFiles lists the
' files of a folder that match any of several ";"-separated patterns.
Namespace Global.GetAllFiles
    Public Class CustomDirectory
        Public Enum DirectoryOption
            TopDirectoryOnly = 0
            AllDirectories = 1
        End Enum

        Public Shared Function GetFiles(ByVal path As String, ByVal searchPatterns As String, ByVal searchOption As DirectoryOption) As String()
            Dim files As New List(Of String)
            For Each pattern As String In searchPatterns.Split(New Char() {";"c}, StringSplitOptions.RemoveEmptyEntries)
                For Each file As String In IO.Directory.GetFiles(path, pattern.Trim(), CType(searchOption, IO.SearchOption))
                    If Not files.Contains(file) Then files.Add(file)
                Next
            Next
            Return files.ToArray()
        End Function
    End Class
End Namespace
