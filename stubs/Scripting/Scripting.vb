' Stand-in for the Scripting runtime (scrrun.dll's FileSystemObject, as the interop assembly
' Interop.Scripting names it), over System.IO. Only the members the program calls.
'
' The removable drive (the floppy the claim file is written to) is a device. Its stand-in is the
' folder "A:" in the working folder (the exe's folder when the program is started as the README
' says): Mono takes a path such as "A:\SEIKYU.txt" relative to the working folder, so the paths
' the code builds from the drive letter land there. The drive is ready while that folder exists
' (make it to insert a disk, remove it to take the disk out; a symbolic link points it at another
' folder). It reports the size of a formatted 1.44 MB floppy, and as free space that size less
' what its files take up.

Public Enum FileAttribute
    [ReadOnly] = 1
    Hidden = 2
End Enum

Public Enum SpecialFolderConst
    WindowsFolder = 0
End Enum

Public Enum DriveTypeConst
    UnknownType = 0
    Removable = 1
End Enum

Public Class FileSystemObject

    ' Letters of the removable drives the stand-in reports.
    Friend Shared ReadOnly RemovableLetters As String() = {"A"}

    ' Backslashes become slashes: Mono's file enumeration does not map them.
    Friend Shared Function LocalPath(ByVal path As String) As String
        Return path.Replace("\"c, "/"c)
    End Function

    Public ReadOnly Property Drives() As Drives
        Get
            Return New Drives(RemovableLetters.Select(Function(l) New Drive(l)))
        End Get
    End Property

    ' "A", "A:" or "A:\".
    Public Function GetDrive(ByVal DriveSpec As String) As Drive
        Dim letter As String = UCase(Left(Trim(DriveSpec), 1))
        If Not RemovableLetters.Contains(letter) Then
            Throw New IOException("Device unavailable: " & DriveSpec)
        End If
        Return New Drive(letter)
    End Function

    Public Function GetFolder(ByVal FolderPath As String) As Folder
        Dim p As String = LocalPath(FolderPath)
        If Not Directory.Exists(p) Then Throw New DirectoryNotFoundException("Path not found: " & FolderPath)
        Return New Folder(p)
    End Function

    Public Function GetFile(ByVal FilePath As String) As File
        Dim p As String = LocalPath(FilePath)
        If Not IO.File.Exists(p) Then Throw New FileNotFoundException("File not found: " & FilePath)
        Return New File(p)
    End Function

    Public Function GetSpecialFolder(ByVal SpecialFolder As SpecialFolderConst) As Folder
        ' The Windows folder is %windir% where it is set, else the folder the program runs from,
        ' which holds the NOTEPAD.EXE stand-in.
        Dim dir As String = Environment.GetEnvironmentVariable("windir")
        If String.IsNullOrEmpty(dir) Then dir = AppDomain.CurrentDomain.BaseDirectory
        Return New Folder(dir.TrimEnd("/"c, "\"c))
    End Function

    Public Function GetExtensionName(ByVal Path As String) As String
        Return IO.Path.GetExtension(LocalPath(Path)).TrimStart("."c)
    End Function

    Public Function GetBaseName(ByVal Path As String) As String
        Return IO.Path.GetFileNameWithoutExtension(LocalPath(Path))
    End Function

    Public Function FileExists(ByVal FileSpec As String) As Boolean
        Return IO.File.Exists(LocalPath(FileSpec))
    End Function

    Public Sub CopyFile(ByVal Source As String, ByVal Destination As String, Optional ByVal OverWriteFiles As Boolean = True)
        IO.File.Copy(LocalPath(Source), LocalPath(Destination), OverWriteFiles)
    End Sub

    ' Force also deletes a read-only file.
    Public Sub DeleteFile(ByVal FileSpec As String, Optional ByVal Force As Boolean = False)
        Dim p As String = LocalPath(FileSpec)
        If Force Then IO.File.SetAttributes(p, IO.File.GetAttributes(p) And Not FileAttributes.ReadOnly)
        IO.File.Delete(p)
    End Sub
End Class

' The coclass name of the interop assembly.
Public Class FileSystemObjectClass
    Inherits FileSystemObject
End Class

Public Class Drives
    Implements IEnumerable

    Private ReadOnly mItems As List(Of Drive)

    Friend Sub New(ByVal items As IEnumerable(Of Drive))
        mItems = items.ToList()
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return mItems.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return mItems.GetEnumerator()
    End Function
End Class

Public Class Drive

    ' Total size of a formatted 1.44 MB floppy disk, in bytes.
    Friend Const FloppySize As Long = 1457664
    Private Const ClusterSize As Long = 512

    Private ReadOnly mLetter As String

    Friend Sub New(ByVal letter As String)
        mLetter = letter
    End Sub

    Private ReadOnly Property RootPath() As String
        Get
            Return IO.Path.GetFullPath(mLetter & ":")
        End Get
    End Property

    Public ReadOnly Property DriveLetter() As String
        Get
            Return mLetter
        End Get
    End Property

    Public ReadOnly Property DriveType() As DriveTypeConst
        Get
            Return DriveTypeConst.Removable
        End Get
    End Property

    Public ReadOnly Property IsReady() As Boolean
        Get
            Return Directory.Exists(RootPath)
        End Get
    End Property

    Public ReadOnly Property TotalSize() As Long
        Get
            CheckReady()
            Return FloppySize
        End Get
    End Property

    ' What the files take up is counted in whole clusters.
    Public ReadOnly Property FreeSpace() As Long
        Get
            CheckReady()
            Dim used As Long = 0
            For Each f As String In Directory.GetFiles(RootPath, "*", SearchOption.AllDirectories)
                used += ((New FileInfo(f).Length + ClusterSize - 1) \ ClusterSize) * ClusterSize
            Next
            Return Math.Max(0, FloppySize - used)
        End Get
    End Property

    Private Sub CheckReady()
        If Not IsReady Then Throw New IOException("Device unavailable: " & mLetter & ":")
    End Sub
End Class

Public Class Folder

    Private ReadOnly mPath As String

    Friend Sub New(ByVal path As String)
        mPath = path
    End Sub

    Public ReadOnly Property Path() As String
        Get
            Return mPath
        End Get
    End Property

    Public ReadOnly Property Files() As Files
        Get
            Return New Files(Directory.GetFiles(mPath).OrderBy(Function(f) f, StringComparer.OrdinalIgnoreCase).Select(Function(f) New File(f)))
        End Get
    End Property
End Class

Public Class Files
    Implements IEnumerable

    Private ReadOnly mItems As List(Of File)

    Friend Sub New(ByVal items As IEnumerable(Of File))
        mItems = items.ToList()
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return mItems.Count
        End Get
    End Property

    Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
        Return mItems.GetEnumerator()
    End Function
End Class

Public Class File

    Private ReadOnly mPath As String

    Friend Sub New(ByVal path As String)
        mPath = path
    End Sub

    Public ReadOnly Property Name() As String
        Get
            Return IO.Path.GetFileName(mPath)
        End Get
    End Property

    Public ReadOnly Property Attributes() As FileAttribute
        Get
            Dim a As FileAttributes = IO.File.GetAttributes(mPath)
            Dim ret As FileAttribute = 0
            If (a And FileAttributes.ReadOnly) <> 0 Then ret = ret Or FileAttribute.ReadOnly
            If (a And FileAttributes.Hidden) <> 0 Then ret = ret Or FileAttribute.Hidden
            Return ret
        End Get
    End Property
End Class
