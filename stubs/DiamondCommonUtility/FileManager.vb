' Stands in for the outside utility library Diamond.Common.Utility (not in this repository, and no
' registry serves it): the file manager that InsObjectBase.CreateFileManager creates by name
' ("Diamond.Common.Utility", "IO.FileManager") for DumpToFile and the other file operations.
Imports System.IO
Imports System.Xml
Imports Diamond.Common.Objects.Interfaces

Namespace IO

    ''' <summary>
    ''' File operations through System.IO. Writes and reads of one path are serialized across
    ''' processes with a named mutex made from the full path.
    ''' </summary>
    Public Class FileManager
        Implements IFileManager

        Public Function FileExists(ByVal filename As String) As Boolean Implements IFileManager.FileExists
            Return File.Exists(filename)
        End Function

        Public Function DirectoryExists(ByVal path As String) As Boolean Implements IFileManager.DirectoryExists
            Return Directory.Exists(path)
        End Function

        ''' <summary>True when the directory exists afterwards.</summary>
        Public Function CreateDirectory(ByVal path As String) As Boolean Implements IFileManager.CreateDirectory
            Directory.CreateDirectory(path)
            Return Directory.Exists(path)
        End Function

        Public Sub Save(ByVal fileName As String, ByVal xmlDocument As XmlDocument) Implements IFileManager.Save
            Dim directoryName As String = System.IO.Path.GetDirectoryName(System.IO.Path.GetFullPath(fileName))
            If Not String.IsNullOrEmpty(directoryName) Then Directory.CreateDirectory(directoryName)
            Using lock As New PathLock(fileName)
                xmlDocument.Save(fileName)
            End Using
        End Sub

        ''' <summary>The whole file is read under the lock; the reader works on that copy.</summary>
        Public Function StreamReader(ByVal fileName As String) As StreamReader Implements IFileManager.StreamReader
            Dim content As Byte()
            Using lock As New PathLock(fileName)
                content = File.ReadAllBytes(fileName)
            End Using
            Return New StreamReader(New MemoryStream(content))
        End Function

        ''' <summary>Nothing when the file does not exist.</summary>
        Public Function GetFileInfo(ByVal path As String) As Diamond.Common.Objects.FileInfo Implements IFileManager.GetFileInfo
            Dim info As New System.IO.FileInfo(path)
            If Not info.Exists Then Return Nothing
            Return New Diamond.Common.Objects.FileInfo With {
                .FullPath = info.FullName, .Name = info.Name, .Extension = info.Extension, .Length = info.Length,
                .LastWriteTime = New DateTimeOffset(info.LastWriteTime), .LastWriteTimeUtc = info.LastWriteTimeUtc}
        End Function

        ''' <summary>The drive is given as "C", "C:" or "C:\".</summary>
        Public Function DriveExists(ByVal drive As String) As Boolean Implements IFileManager.DriveExists
            If String.IsNullOrWhiteSpace(drive) Then Return False
            Dim root As String = drive.Trim().TrimEnd("\"c, "/"c)
            If Not root.EndsWith(":") AndAlso root.Length = 1 Then root &= ":"
            Return DriveInfo.GetDrives().Any(Function(d) d.Name.TrimEnd("\"c, "/"c).Equals(root, StringComparison.OrdinalIgnoreCase))
        End Function

        Private NotInheritable Class PathLock
            Implements IDisposable

            Private ReadOnly m_Mutex As Threading.Mutex

            Public Sub New(ByVal fileName As String)
                Dim name As String = "DiamondFileManager_" & System.IO.Path.GetFullPath(fileName).ToUpperInvariant().GetHashCode().ToString("X8")
                m_Mutex = New Threading.Mutex(False, name)
                m_Mutex.WaitOne()
            End Sub

            Public Sub Dispose() Implements IDisposable.Dispose
                m_Mutex.ReleaseMutex()
                m_Mutex.Dispose()
            End Sub
        End Class

    End Class
End Namespace
