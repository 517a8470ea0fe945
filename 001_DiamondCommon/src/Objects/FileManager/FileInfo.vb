' Represents a file node in the tree, which is also a row of the FileInfo table, and adds an id, a
' status, a lock owner, a lock time and an extension to the inherited name, full name and root.
' Two derived paths give the containing directory by cutting the file's own name off the end of
' the path. One of them works on the path relative to the root and the other on the full path.
' Each file also carries a collection of history records, which is not a mapped column.
Imports System
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.FileManager

	<Serializable(), CLSCompliant(True)> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FileManager/FileInfo/")> _
	<DataTable("Connection_Diamond", "FileInfo", "fileinfo_id", {"fileinfo_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class FileInfo
		Inherits FileSystemInfo

#Region " Inner Classes "
#End Region


#Region "Data Fields"
		<DataMemberAttribute(Name:="FileInfoId", EmitDefaultValue:=False)> _
		<DataField("fileinfo_id")> _
		Protected m_FileInfoId As Integer
		<DataMemberAttribute(Name:="FileStatusTypeId", EmitDefaultValue:=False)> _
		<DataField("filestatustype_id")> _
		Protected m_FileStatusTypeId As Integer = 1
		<DataMemberAttribute(Name:="LockedUsersId", EmitDefaultValue:=False)> _
		<DataField("locked_users_id")> _
		Protected m_LockedUsersId As Integer
		<DataMemberAttribute(Name:="LockedDatetime", EmitDefaultValue:=False)> _
		<DataField("locked_datetime")> _
		Protected m_LockedDatetime As DateTime = System.DateTime.Now
		<DataMemberAttribute(Name:="Extension", EmitDefaultValue:=False)> _
		<DataField("extension")> _
		Protected m_Extension As String
#End Region

#Region "Constructors"

		'Constructor
		Public Sub New()
			MyBase.New()
		End Sub

		'Constructor
		Public Sub New(rootDirectoryPath As String)
			MyBase.New(rootDirectoryPath)
		End Sub

		'Constructor
		Public Sub New(name As String, fullName As String, extension As String, rootDirectoryPath As String)
			MyBase.New(name, fullName, rootDirectoryPath)
			' Stored directly rather than through the Extension property.
			m_Extension = extension
		End Sub

#End Region

#Region "Properties"
		Public ReadOnly Property RelativeDirectoryPath As String
			Get
				' A relative path with no backslash means the file sits directly in the root.
				' Example with root "C:\Data\": "C:\Data\a.txt" has relative path "a.txt" and
				' gives the "Root Directory" marker, while "C:\Data\docs\a.txt" has relative path
				' "docs\a.txt" and gives "docs".
				If Not Me.RelativePath.Contains("\") Then
					Return FileSystemInfo.RootDirectoryRelativePath
				Else
					Return WithoutName(Me.RelativePath)
				End If
			End Get
		End Property

		Public ReadOnly Property FullDirectoryPath As String
			Get
				' Returns the path without a trailing separator, e.g. "C:\Data\docs\a.txt" gives
				' "C:\Data\docs".
				Return WithoutName(Me.FullName)
			End Get
		End Property

		''' <summary>
		''' Cuts a trailing "\Name" off the path; a path that does not end with it is returned as
		''' it is.
		''' </summary>
		Private Function WithoutName(path As String) As String
			' When Name is Nothing, String.Format yields "\", so a path ending in a backslash
			' would lose only that character.
			Dim suffix As String = String.Format("\{0}", Me.Name)
			Return If(path.EndsWith(suffix, StringComparison.Ordinal), path.Substring(0, path.Length - suffix.Length), path)
		End Function

        ''' <value> value of type System.Int32. </value>
        Public Property FileInfoId() As Integer
            Get
                Return m_FileInfoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FileInfoId, value, "FileInfoId", True)
            End Set
        End Property

        ''' <value> value of type System.Int32. </value>
        Public Property FileStatusTypeId() As Integer
            Get
                Return m_FileStatusTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FileStatusTypeId, value, "FileStatusTypeId", True)
            End Set
        End Property

		''' <summary>
		''' Starts empty and is not tied to a DataField, so it is filled by callers rather than by
		''' column mapping.
		''' </summary>
		Public Property FileHistories As InsCollection(Of FileHistory) = New InsCollection(Of FileHistory)

        ''' <value> value of type System.Int32. </value>
        Public Property LockedUsersId() As Integer
            Get
                Return m_LockedUsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_LockedUsersId, value, "LockedUsersId", True)
            End Set
        End Property

        ''' <value> value of type System.DateTime. </value>
        Public Property LockedDatetime() As DateTime
            Get
                Return m_LockedDatetime
            End Get
            Set(ByVal value As DateTime)
                Me.SetFieldValue(Of DateTime)(Me.m_LockedDatetime, value, "LockedDatetime", True)
            End Set
        End Property

        ''' <value> value of type System.String. </value>
        Public Property Extension() As String
            Get
                Return m_Extension
            End Get
            Set(ByVal value As System.String)
                Me.SetFieldValue(Of System.String)(Me.m_Extension, value, "Extension", True)
            End Set
        End Property


#End Region

#Region "Functions"
#End Region

    End Class

End Namespace
