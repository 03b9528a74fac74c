' Stand-in for the Scripting.FileSystemObject COM library (scrrun), which this machine lacks: the members
' that 012_ResourcesManager calls, done with System.IO. A path is read the Windows way: '\' as a separator and
' a drive letter dropped ("C:\a\b" and "/\a\b" are /a/b). The machine's one file tree is its one drive, "/".
' Like the library, it raises on a missing path and on an existing target when overwriting is not allowed.
Namespace Global.Scripting

    Public Enum DriveTypeConst
        Removable = 1
        Fixed = 2
        Remote = 3
        CDRom = 4
        RamDisk = 5
    End Enum

    Public Class FileSystemObject

        ' The local form of a Windows path.
        Friend Shared Function LocalPath(ByVal path As String) As String
            path = path.Replace("\", "/")
            If path.Length >= 2 AndAlso path.Chars(1) = ":"c Then path = path.Substring(2)
            Do While path.Contains("//")
                path = path.Replace("//", "/")
            Loop
            Return path
        End Function

        Public ReadOnly Property Drives() As Drives
            Get
                Return New Drives(New List(Of Drive) From {New Drive("/")})
            End Get
        End Property

        Public Function GetFolder(ByVal FolderPath As String) As Folder
            If Not Directory.Exists(LocalPath(FolderPath)) Then Throw New DirectoryNotFoundException("Path not found: " & FolderPath)
            Return New Folder(New DirectoryInfo(LocalPath(FolderPath)))
        End Function

        Public Function FolderExists(ByVal FolderSpec As String) As Boolean
            Return Directory.Exists(LocalPath(FolderSpec))
        End Function

        Public Function GetFile(ByVal FilePath As String) As File
            If Not IO.File.Exists(LocalPath(FilePath)) Then Throw New FileNotFoundException("File not found: " & FilePath)
            Return New File(New FileInfo(LocalPath(FilePath)))
        End Function

        Public Function CreateFolder(ByVal Path As String) As Folder
            If Directory.Exists(LocalPath(Path)) OrElse IO.File.Exists(LocalPath(Path)) Then Throw New IOException("File already exists: " & Path)
            If Not Directory.Exists(IO.Path.GetDirectoryName(IO.Path.GetFullPath(LocalPath(Path)))) Then Throw New DirectoryNotFoundException("Path not found: " & Path)
            Return New Folder(Directory.CreateDirectory(LocalPath(Path)))
        End Function

        ' The new empty file stays open for writing until its TextStream is closed.
        Public Function CreateTextFile(ByVal FileName As String, ByVal Overwrite As Boolean) As TextStream
            If Not Overwrite AndAlso IO.File.Exists(LocalPath(FileName)) Then Throw New IOException("File already exists: " & FileName)
            Return New TextStream(New FileStream(LocalPath(FileName), FileMode.Create))
        End Function

        ' A destination that ends in a separator is the folder to copy into, under the same name.
        Private Shared Function Target(ByVal Source As String, ByVal Destination As String) As String
            Source = LocalPath(Source)
            Destination = LocalPath(Destination)
            If Destination.EndsWith("/") Then Destination &= IO.Path.GetFileName(Source.TrimEnd("/"c))
            Return Destination
        End Function

        Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, ByVal OverWriteFiles As Boolean)
            ' A wildcard in the source is taken literally here, while the library copies every
            ' matching file.
            If Not IO.File.Exists(LocalPath(Source)) Then Throw New FileNotFoundException("File not found: " & Source)
            Dim copy As String = Target(Source, Destination)
            If Not OverWriteFiles AndAlso (IO.File.Exists(copy) OrElse Directory.Exists(copy)) Then Throw New IOException("File already exists: " & copy)
            IO.File.Copy(LocalPath(Source), copy, True)
        End Sub

        Public Sub CopyFolder(ByVal Source As String, ByVal Destination As String, ByVal OverWriteFiles As Boolean)
            If Not Directory.Exists(LocalPath(Source)) Then Throw New DirectoryNotFoundException("Path not found: " & Source)
            Dim copy As String = Target(Source, Destination)
            If Not OverWriteFiles AndAlso (IO.File.Exists(copy) OrElse Directory.Exists(copy)) Then Throw New IOException("File already exists: " & copy)
            If (copy & "/").StartsWith(LocalPath(Source).TrimEnd("/"c) & "/") Then Throw New IOException("Cannot copy a folder into itself: " & Source)
            CopyTree(New DirectoryInfo(LocalPath(Source)), copy)
        End Sub

        Private Shared Sub CopyTree(ByVal from As DirectoryInfo, ByVal copy As String)
            Directory.CreateDirectory(copy)
            For Each f As FileInfo In from.GetFiles()
                f.CopyTo(IO.Path.Combine(copy, f.Name), True)
            Next
            For Each d As DirectoryInfo In from.GetDirectories()
                CopyTree(d, IO.Path.Combine(copy, d.Name))
            Next
        End Sub

        ' Force would also remove read-only files; here a file's write bit does not stop its deletion.
        Public Sub DeleteFile(ByVal FileSpec As String, ByVal Force As Boolean)
            ' A wildcard here names a file literally, while the library deletes every match.
            If Not IO.File.Exists(LocalPath(FileSpec)) Then Throw New FileNotFoundException("File not found: " & FileSpec)
            IO.File.Delete(LocalPath(FileSpec))
        End Sub

        ''' <summary>
        ''' Force is ignored here, while the library refuses to delete a read-only folder without
        ''' it.
        ''' </summary>
        Public Sub DeleteFolder(ByVal FolderSpec As String, ByVal Force As Boolean)
            If Not Directory.Exists(LocalPath(FolderSpec)) Then Throw New DirectoryNotFoundException("Path not found: " & FolderSpec)
            Directory.Delete(LocalPath(FolderSpec), True)
        End Sub
    End Class

    Public Class TextStream
        Private ReadOnly m_Stream As FileStream

        Friend Sub New(ByVal stream As FileStream)
            m_Stream = stream
        End Sub

        Public Sub Close()
            m_Stream.Close()
        End Sub
    End Class

    Public Class FileSystemObjectClass
        Inherits FileSystemObject
    End Class

    Public Class Drives
        Inherits ReadOnlyCollection(Of Drive)
        Friend Sub New(ByVal list As IList(Of Drive))
            MyBase.New(list)
        End Sub
    End Class

    Public Class Drive
        Private ReadOnly m_Root As String

        Friend Sub New(ByVal root As String)
            m_Root = root
        End Sub

        Public ReadOnly Property Path() As String
            Get
                Return m_Root
            End Get
        End Property

        Public ReadOnly Property DriveType() As DriveTypeConst
            Get
                ' Every drive reports Fixed here, while the library reports the drive's real kind.
                Return DriveTypeConst.Fixed
            End Get
        End Property

        Public ReadOnly Property VolumeName() As String
            Get
                Return New DriveInfo(m_Root).VolumeLabel
            End Get
        End Property

        Public ReadOnly Property IsReady() As Boolean
            Get
                Return New DriveInfo(m_Root).IsReady
            End Get
        End Property

        Public ReadOnly Property RootFolder() As Folder
            Get
                Return New Folder(New DirectoryInfo(m_Root))
            End Get
        End Property
    End Class

    Public Class Folders
        Inherits ReadOnlyCollection(Of Folder)
        Friend Sub New(ByVal list As IList(Of Folder))
            MyBase.New(list)
        End Sub
    End Class

    Public Class Files
        Inherits ReadOnlyCollection(Of File)
        Friend Sub New(ByVal list As IList(Of File))
            MyBase.New(list)
        End Sub
    End Class

    Public Class Folder
        Private ReadOnly m_Info As DirectoryInfo

        Friend Sub New(ByVal info As DirectoryInfo)
            m_Info = info
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Info.Name
            End Get
        End Property

        Public ReadOnly Property Type() As String
            Get
                ' This is a fixed text here, while the library gives the system's description of
                ' the folder type.
                Return "文件夹"
            End Get
        End Property

        Public ReadOnly Property DateLastModified() As Date
            Get
                Return m_Info.LastWriteTime
            End Get
        End Property

        ' The bytes of all files in the folder and its subfolders.
        Public ReadOnly Property Size() As Long
            Get
                Dim total As Long = 0
                For Each f As FileInfo In m_Info.GetFiles("*", SearchOption.AllDirectories)
                    total += f.Length
                Next
                Return total
            End Get
        End Property

        Public ReadOnly Property SubFolders() As Folders
            Get
                Dim list As New List(Of Folder)
                For Each d As DirectoryInfo In m_Info.GetDirectories().OrderBy(Function(x) x.Name, StringComparer.Ordinal)
                    list.Add(New Folder(d))
                Next
                Return New Folders(list)
            End Get
        End Property

        Public ReadOnly Property Files() As Files
            Get
                Dim list As New List(Of File)
                For Each f As FileInfo In m_Info.GetFiles().OrderBy(Function(x) x.Name, StringComparer.Ordinal)
                    list.Add(New File(f))
                Next
                Return New Files(list)
            End Get
        End Property
    End Class

    Public Class File
        Private ReadOnly m_Info As FileInfo

        Friend Sub New(ByVal info As FileInfo)
            m_Info = info
        End Sub

        Public ReadOnly Property Name() As String
            Get
                Return m_Info.Name
            End Get
        End Property

        Public ReadOnly Property Size() As Long
            Get
                Return m_Info.Length
            End Get
        End Property

        ' The kind of file by its extension, as "TXT 文件"; "文件" without one.
        Public ReadOnly Property Type() As String
            Get
                ' The library takes the description the system registers for the extension, while
                ' here it is built from the extension itself.
                Return (m_Info.Extension.TrimStart("."c).ToUpperInvariant() & " 文件").TrimStart()
            End Get
        End Property

        Public ReadOnly Property DateLastModified() As Date
            Get
                Return m_Info.LastWriteTime
            End Get
        End Property
    End Class

End Namespace
