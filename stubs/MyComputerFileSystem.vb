' Stand-in for My.Computer.FileSystem. The Visual Basic run-time for Mono sends
' CopyFile(source, destination, UIOption, UICancelOption) to CopyDirectory, so the copy of a single
' file fails there. This holds only the members that Form1 calls, each handed on to
' Microsoft.VisualBasic.FileIO.FileSystem, which copies the file and makes the target's folders.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As FileSystemStandIn
            Get
                Return New FileSystemStandIn
            End Get
        End Property
    End Class

    Friend Class FileSystemStandIn
        Public Function GetFiles(directory As String, searchType As Microsoft.VisualBasic.FileIO.SearchOption, ParamArray wildcards() As String) As System.Collections.ObjectModel.ReadOnlyCollection(Of String)
            Return Microsoft.VisualBasic.FileIO.FileSystem.GetFiles(directory, searchType, wildcards)
        End Function

        Public Function FileExists(file As String) As Boolean
            Return Microsoft.VisualBasic.FileIO.FileSystem.FileExists(file)
        End Function

        Public Sub CopyFile(sourceFileName As String, destinationFileName As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, onUserCancel As Microsoft.VisualBasic.FileIO.UICancelOption)
            Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub
    End Class
End Namespace
