' Stand-in for My.Computer.FileSystem under Mono. In the Visual Basic run-time here, its
' DeleteFile(file, UIOption, RecycleOption) calls DeleteDirectory instead, so Delete deletes
' nothing and reports "Could not find directory". This gives My.Computer a FileSystem with the
' members that the program calls, each handing on to Microsoft.VisualBasic.FileIO.FileSystem,
' whose members do the work.
Namespace My

    Partial Friend Class MyComputer

        Public Shadows ReadOnly Property FileSystem() As MyComputerFileSystem
            Get
                Return New MyComputerFileSystem()
            End Get
        End Property
    End Class

    Friend Class MyComputerFileSystem

        Public Sub MoveFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.MoveFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal overwrite As Boolean)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, overwrite)
        End Sub

        Public Sub DeleteFile(ByVal file As String, ByVal showUI As FileIO.UIOption, ByVal recycle As FileIO.RecycleOption)
            Global.Microsoft.VisualBasic.FileIO.FileSystem.DeleteFile(file, showUI, recycle)
        End Sub
    End Class
End Namespace
