' Represents one recorded action on a file as a row of the FileInfoHistory table, with columns
' mapped by the DataTable and DataField attributes and fileinfohistory_id as its key. The
' constructors take a snapshot of the file's id, name and full name as they are when the record is
' built, together with the acting user and the action type. The record therefore keeps those
' values even if the file is later renamed or moved. Every property setter goes through the
' inherited SetFieldValue, passing the property name, while the constructors write the fields
' directly.
Imports System
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.FileManager

Namespace Objects.FileManager

    <Serializable(), CLSCompliant(True)> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FileManager/FileInfoHistory/")> _
    <DataTable("Connection_Diamond", "FileInfoHistory", "fileinfohistory_id", {"fileinfohistory_id"})>
    <DataFieldMissing("added_date")>
    Public Class FileHistory
        Inherits InsTableObject

#Region "Data Fields"
        ''' <summary>
        ''' With EmitDefaultValue set to False, a zero id is left out of serialised output, as are
        ''' zero values of the other integer fields and Nothing strings.
        ''' </summary>
        <DataMemberAttribute(Name:="FileInfoHistoryId", EmitDefaultValue:=False)>
        <DataField("fileinfohistory_id")>
        Protected m_FileInfoHistoryId As Integer
        <DataMemberAttribute(Name:="FileInfoId", EmitDefaultValue:=False)>
        <DataField("fileinfo_id")>
        Protected m_FileInfoId As Integer
        <DataMemberAttribute(Name:="UsersId", EmitDefaultValue:=False)>
        <DataField("users_id")>
        Protected m_UsersId As Integer
        <DataMemberAttribute(Name:="FileActionTypeId", EmitDefaultValue:=False)>
        <DataField("fileactiontype_id")>
        Protected m_FileActionTypeId As Integer
        <DataMemberAttribute(Name:="PrevName", EmitDefaultValue:=False)>
        <DataField("prev_name")>
        Protected m_PrevName As String
        <DataMemberAttribute(Name:="PrevFullName", EmitDefaultValue:=False)>
        <DataField("prev_fullname")>
        Protected m_PrevFullName As String
        <DataMemberAttribute(Name:="AttachmentsId", EmitDefaultValue:=False)>
        <DataField("attachment_id")>
        Protected m_AttachmentsId As Integer
#End Region

#Region "Contructors"
        ''' <summary>
        ''' Leaves all ids at zero and both names as Nothing until they are set.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' fileInfo must not be Nothing, since its members are read straight away; a file that has
        ''' not been saved yet still has FileInfoId 0, and that zero is stored here.
        ''' </summary>
        Public Sub New(fileInfo As FileInfo, userId As Integer, fileActionId As FileActionType)
            Me.m_FileInfoId = fileInfo.FileInfoId
            Me.m_UsersId = userId
            ' The enum is stored as its underlying integer, so the column holds the numeric value
            ' of the FileActionType member.
            Me.m_FileActionTypeId = CInt(fileActionId)
            ' These are copied at construction time, so later changes to the file's names do not
            ' reach this record.
            Me.m_PrevFullName = fileInfo.FullName
            Me.m_PrevName = fileInfo.Name
        End Sub

        Public Sub New(fileInfo As FileInfo, userId As Integer, fileActionId As FileActionType, attachmentsId As Integer)
            ' Chains to the three-argument constructor so every other field is filled first. When
            ' the three-argument constructor is called on its own, AttachmentsId stays 0.
            Me.New(fileInfo, userId, fileActionId)
            Me.m_AttachmentsId = attachmentsId
        End Sub

#End Region

#Region "Properties"
        Public Property FileInfoHistoryId As Integer
            Get
                Return m_FileInfoHistoryId
            End Get
            Set(ByVal value As Integer)
                ' All setters in this class pass the property name and True to SetFieldValue, as
                ' in the other persisted classes, rather than writing the field directly.
                Me.SetFieldValue(Of Integer)(Me.m_FileInfoHistoryId, value, "FileInfoHistoryId", True)
            End Set
        End Property

        Public Property FileInfoId As Integer
            Get
                Return m_FileInfoId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FileInfoId, value, "FileInfoId", True)
            End Set
        End Property

        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property FileActionTypeId As Integer
            Get
                Return m_FileActionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FileActionTypeId, value, "FileActionTypeId", True)
            End Set
        End Property

        Public Property PrevName As String
            Get
                Return m_PrevName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PrevName, value, "PrevName", True)
            End Set
        End Property

        Public Property PrevFullName As String
            Get
                Return m_PrevFullName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(Me.m_PrevFullName, value, "PrevFullName", True)
            End Set
        End Property

        Public Property AttachmentsId As Integer
            Get
                Return m_AttachmentsId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AttachmentsId, value, "AttachmentsId", True)
            End Set
        End Property
#End Region

    End Class

End Namespace
