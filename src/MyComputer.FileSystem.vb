' Stand-in for one member of Visual Basic's run-time library: FileSystem.DeleteFile(file, showUI,
' recycle), which under Mono throws DirectoryNotFoundException for every file. It deletes the file
' as Mono's DeleteDirectory(directory, showUI, recycle) does with a folder (there is no recycle bin
' here). Every other member of My.Computer.FileSystem is the run-time library's own.
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New DosyaSistemi
    End Class

    Friend Class DosyaSistemi
        Inherits Microsoft.VisualBasic.FileIO.FileSystem

        Public Overloads Shared Sub DeleteFile(file As String, showUI As Microsoft.VisualBasic.FileIO.UIOption, recycle As Microsoft.VisualBasic.FileIO.RecycleOption)
            Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file)
        End Sub
    End Class
End Namespace
