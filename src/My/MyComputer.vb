' Stand-in for two members of Visual Basic's run-time library that fail under Mono:
' My.Computer.FileSystem.FileExists and DirectoryExists ignore MONO_IOMAP, so a C:\SEC\... file
' or folder that is there reads as missing. Every other FileSystem member the program calls passes
' to the library unchanged.
Imports System.Collections.ObjectModel
Imports Microsoft.VisualBasic.FileIO

Namespace My

    Partial Friend Class MyComputer

        ''' <summary>
        ''' Built on first use of FileSystem and reused after, so every caller shares one wrapper
        ''' around the same library proxy.
        ''' </summary>
        Private MonoFileSystem As FileSystemForMono

        ''' <summary>
        ''' Shadows hides the library's FileSystem, so My.Computer.FileSystem resolves to this
        ''' wrapper, and only the members declared in FileSystemForMono can be called through it.
        ''' </summary>
        Public Shadows ReadOnly Property FileSystem As FileSystemForMono
            Get
                If MonoFileSystem Is Nothing Then MonoFileSystem = New FileSystemForMono(MyBase.FileSystem)
                Return MonoFileSystem
            End Get
        End Property

    End Class

    Friend Class FileSystemForMono

        Private ReadOnly Library As MyServices.FileSystemProxy

        Public Sub New(ByVal library As MyServices.FileSystemProxy)
            Me.Library = library
        End Sub

        ''' <summary>
        ''' Turning each backslash into a slash lets a path written as C:\SEC\... be found under
        ''' Mono; Windows accepts either separator, so the answer there is unchanged. A Nothing path
        ''' throws at Replace.
        ''' </summary>
        Public Function FileExists(ByVal file As String) As Boolean
            Return IO.File.Exists(file.Replace("\"c, "/"c))
        End Function

        ''' <summary>
        ''' Same conversion as FileExists; a path that names a file rather than a folder gives
        ''' False.
        ''' </summary>
        Public Function DirectoryExists(ByVal directory As String) As Boolean
            Return IO.Directory.Exists(directory.Replace("\"c, "/"c))
        End Function

        ''' <summary>
        ''' From here on each member hands its arguments to the library proxy as given, backslashes
        ''' included.
        ''' </summary>
        Public Sub CreateDirectory(ByVal directory As String)
            Library.CreateDirectory(directory)
        End Sub

        Public Sub DeleteDirectory(ByVal directory As String, ByVal onDirectoryNotEmpty As DeleteDirectoryOption)
            Library.DeleteDirectory(directory, onDirectoryNotEmpty)
        End Sub

        Public Sub DeleteFile(ByVal file As String)
            Library.DeleteFile(file)
        End Sub

        Public Function GetDirectories(ByVal directory As String) As ReadOnlyCollection(Of String)
            Return Library.GetDirectories(directory)
        End Function

        Public Function GetFiles(ByVal directory As String) As ReadOnlyCollection(Of String)
            Return Library.GetFiles(directory)
        End Function

        Public Function GetName(ByVal path As String) As String
            Return Library.GetName(path)
        End Function

        Public Sub MoveFile(ByVal sourceFileName As String, ByVal destinationFileName As String)
            Library.MoveFile(sourceFileName, destinationFileName)
        End Sub

        Public Function ReadAllText(ByVal file As String) As String
            Return Library.ReadAllText(file)
        End Function

        Public Sub RenameDirectory(ByVal directory As String, ByVal newName As String)
            Library.RenameDirectory(directory, newName)
        End Sub

        Public Sub WriteAllText(ByVal file As String, ByVal text As String, ByVal append As Boolean)
            Library.WriteAllText(file, text, append)
        End Sub

    End Class

End Namespace
