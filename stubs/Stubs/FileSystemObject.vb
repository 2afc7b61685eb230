' Stand-in for the Windows scripting runtime's Scripting.FileSystemObject, a COM component that
' CreateObject can't reach here: the members the program calls, doing the real folder work.
Namespace Scripting

    <Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Public Function FolderExists(ByVal folderSpec As String) As Boolean
            Return IO.Directory.Exists(folderSpec)
        End Function

        Public Function CreateFolder(ByVal path As String) As IO.DirectoryInfo
            Return IO.Directory.CreateDirectory(path)
        End Function
    End Class

End Namespace
