' STAND-IN for one member of Visual Basic's run-time library: on Mono 6.8,
' My.Computer.FileSystem.CopyFile(source, destination, UIOption, UICancelOption) copies a
' directory instead of the file and throws DirectoryNotFoundException. My.Computer.FileSystem is
' pointed here, and its two members that IPSmith calls are handed to
' Microsoft.VisualBasic.FileIO.FileSystem, which does the work right.
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer
        Private ReadOnly m_FileSystem As New MyComputerFileSystem

        Public Shadows ReadOnly Property FileSystem() As MyComputerFileSystem
            Get
                Return m_FileSystem
            End Get
        End Property
    End Class

    Friend Class MyComputerFileSystem
        Public Sub CreateDirectory(ByVal directory As String)
            FileIO.FileSystem.CreateDirectory(directory)
        End Sub

        Public Sub CopyFile(ByVal sourceFileName As String, ByVal destinationFileName As String, ByVal showUI As UIOption, ByVal onUserCancel As UICancelOption)
            FileIO.FileSystem.CopyFile(sourceFileName, destinationFileName, showUI, onUserCancel)
        End Sub
    End Class

End Namespace
