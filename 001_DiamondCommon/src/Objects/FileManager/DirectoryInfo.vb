' Models a directory tree in memory, where each node holds its own files and subdirectories and
' every lookup walks that tree depth-first by comparing full names. A path lookup accepts either a
' full name or a path relative to the root. For a relative path, the inherited default property
' first turns it into a full name by putting the root in front. A second walk flattens every
' directory below and including this node into a list of plain FileSystemInfo entries, each parent
' before its children.
Imports System
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.FileManager

	<Serializable(), CLSCompliant(True)> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FileManager/DirectoryInfo/")> _
	Public Class DirectoryInfo
		Inherits FileSystemInfo

#Region "Data Fields"

#End Region

#Region "Constructors"

		Public Sub New(rootDirectoryPath As String)
			MyBase.new(rootDirectoryPath)
		End Sub

		Public Sub New(name As String, fullName As String, rootDirectoryPath As String)
			MyBase.new(name, fullName, rootDirectoryPath)
		End Sub

#End Region


#Region "Properties"
		''' <summary>
		''' Starts empty and is filled by callers; the recursive searches below only see what has
		''' been added here.
		''' </summary>
		Public Property Files As InsCollection(Of FileInfo) = New InsCollection(Of FileInfo)


		Public Property Directories As InsCollection(Of DirectoryInfo) = New InsCollection(Of DirectoryInfo)

		Public ReadOnly Property IsRootDirectory As Boolean
			Get
				' The root always ends in a separator, so this is True only when FullName ends in
				' one too: root "C:/Data" is stored as "C:/Data\" and compared as "C:\Data\", so a
				' FullName of "C:\Data" is not the root.
				Return Me.ComparableRootDirectoryPath = Me.FullName
			End Get
		End Property

#End Region

#Region "Functions"

		''' <summary>
		''' This recursive function will return a File or Directory
		''' info object that represents the provided file path.
		''' </summary>
		Public Function FindFileSystemInfoByPath(path As String, isRelativePath As Boolean) As FileSystemInfo
			Dim fileSystemInfo As FileSystemInfo = Nothing
			Dim fullPath As String
			If isRelativePath Then
				' Me(path) calls the default property: the "Root Directory" marker maps to the
				' root itself, and anything else is appended to it, e.g. root "C:\Data\" with
				' "docs\a.txt" gives "C:\Data\docs\a.txt".
				fullPath = Me(path)
			Else
				fullPath = path
			End If

			' The search starts at this node, so only entries at or below it can be found.
			fileSystemInfo = FindFileSystemInfoByPath(Me, fullPath)

			Return fileSystemInfo
		End Function

		''' <summary>
		''' Depth-first search that returns the first match or Nothing. At each level, this node and
		''' then its files are checked before any subdirectory is entered.
		''' </summary>
		Private Function FindFileSystemInfoByPath(directoryInfo As DirectoryInfo, fullName As String) As FileSystemInfo
			Dim fileSystemInfoAtPath As FileSystemInfo = Nothing

			If directoryInfo.FullName.Equals(fullName) Then
				Return directoryInfo
			Else
				' Files are matched by exact full name; only directly held files are checked here,
				' and deeper files are reached through the recursion below.
				fileSystemInfoAtPath = directoryInfo.Files.ItemForValue(Function(x) x.FullName = fullName)

				If fileSystemInfoAtPath Is Nothing Then

					For Each searchDirectory In directoryInfo.Directories
						If searchDirectory.FullName.Equals(fullName) Then
							fileSystemInfoAtPath = searchDirectory
						Else
							fileSystemInfoAtPath = FindFileSystemInfoByPath(searchDirectory, fullName)
						End If

						' Stopping at the first hit means an earlier subdirectory wins over later
						' ones holding the same full name.
						If fileSystemInfoAtPath IsNot Nothing Then
							Exit For
						End If
					Next
				End If

				Return fileSystemInfoAtPath

			End If

		End Function

		''' <summary>
		''' This function will return a collection of fileSystemInfo for every directory in this directory
		''' </summary>
		Public Function GetDirectoryNamesRecusively() As InsCollection(Of FileSystemInfo)
			Dim directoryFileSystemInfos As InsCollection(Of FileSystemInfo) = New InsCollection(Of FileSystemInfo)

			' Entries come out in pre-order: this directory first, then each subtree in the order
			' of the Directories collection.
			PopulateDirectoriesRecursively(Me, directoryFileSystemInfos)

			Return directoryFileSystemInfos
		End Function

		Private Sub PopulateDirectoriesRecursively(directory As DirectoryInfo, fileSystemInfos As InsCollection(Of FileSystemInfo))
			If directory Is Nothing Then
				Return
			End If

			' Each entry is a new FileSystemInfo holding copies of the name, full name and root,
			' not the DirectoryInfo itself, so the list carries no files or child directories.
			fileSystemInfos.Add(New FileSystemInfo(directory.Name, directory.FullName, directory.RootDirectoryPath))

			For Each subDirectory In directory.Directories
				PopulateDirectoriesRecursively(subDirectory, fileSystemInfos)
			Next
		End Sub


#End Region

	End Class

End Namespace
