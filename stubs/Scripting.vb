' Stands in for the Scripting runtime's FileSystemObject (COM); hands on to System.IO.
Namespace Scripting
    <System.Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        Private Shared Function P(path As String) As String
            Return path.Replace("\"c, IO.Path.DirectorySeparatorChar)
        End Function
        Public Function FolderExists(path As String) As Boolean
            Return IO.Directory.Exists(P(path))
        End Function
        Public Sub CreateFolder(path As String)
            ' An existing folder is no error here, while FileSystemObject's CreateFolder raises
            ' one.
            IO.Directory.CreateDirectory(P(path))
        End Sub
        Public Sub CopyFile(source As String, destination As String, Optional overwrite As Boolean = True)
            IO.File.Copy(P(source), P(destination), overwrite)
        End Sub
        Public Function GetFolder(path As String) As Folder
            Return New Folder(P(path))
        End Function
    End Class

    Public Class Folder
        Public ReadOnly Name, Path As String
        Friend Sub New(p As String)
            Dim d As New IO.DirectoryInfo(p)
            If Not d.Exists Then Throw New IO.DirectoryNotFoundException(p)
            Name = d.Name : Path = d.FullName
        End Sub
        Public ReadOnly Property SubFolders As Folder()
            Get
                Return IO.Directory.GetDirectories(Path).Select(Function(x) New Folder(x)).ToArray()
            End Get
        End Property
    End Class
End Namespace
