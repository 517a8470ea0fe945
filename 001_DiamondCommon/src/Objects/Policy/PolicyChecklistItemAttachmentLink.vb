' Links a policy checklist entry to an attachment. It pairs the policychecklist_id and
' attachment_id columns named in the DataTable attribute with details of the attachment: file
' name, description, type id and an archived flag. Property setters go through the inherited
' SetFieldValue, while PolicyChecklistID is created on first read. Serialization callbacks stop
' Description and FileName from being sent as blank text: whitespace becomes Nothing before
' writing, and Nothing becomes String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Notes

Namespace Objects.Policy

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "PolicyChecklistAttachmentLink", "", New String() {"policychecklist_id", "attachment_id"})>
    Public Class PolicyChecklistItemAttachmentLink
        Inherits InsTableObject


#Region "Fields"

        ''' <summary>
        ''' The field is named m_PolicyChecklistId but serializes as PolicyChecklistID, the same
        ''' contract name the notes link class uses.
        ''' </summary>
        <DataField("policychecklist_id"), DataMember(Name:="PolicyChecklistID", EmitDefaultValue:=False)>
        Protected m_PolicyChecklistId As IdValue

        <DataField("attachment_id"), DataMember(Name:="AttachmentID", EmitDefaultValue:=False)>
        Protected m_AttachmentID As Int32

        ''' <summary>
        ''' FileName, Description, AttachmentTypeId and Archived pass True as a second DataField
        ''' argument, unlike the two id fields.
        ''' </summary>
        <DataField("filename", True), DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

        <DataField("dscr", True), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("attachmenttype_id", True), DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)>
        Protected m_AttachmentTypeId As Int32

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Archived value of False is left out and reads back as
        ''' False.
        ''' </summary>
        <DataField("archived", True), DataMember(Name:="Archived", EmitDefaultValue:=False)>
        Protected m_Archived As Boolean

#End Region

#Region "Constructors"

        Public Sub New()

        End Sub


#End Region

#Region "Properties"

        Public Property PolicyChecklistID As IdValue
            Get
                ' Reading the property fills a Nothing field with a new IdValue directly, without
                ' SetFieldValue, so even a newly constructed link returns an id that is not
                ' Nothing.
                If m_PolicyChecklistId Is Nothing Then m_PolicyChecklistId = New IdValue
                Return m_PolicyChecklistId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_PolicyChecklistId, value, "PolicyChecklistID", True)
            End Set
        End Property

        Public Property AttachmentID As Int32
            Get
                Return m_AttachmentID
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_AttachmentID, value, "AttachmentID", True)
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_FileName, value, "FileName", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property AttachmentTypeId As Int32
            Get
                Return m_AttachmentTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(Of Int32)(m_AttachmentTypeId, value, "AttachmentTypeId", True)
            End Set
        End Property

        Public Property Archived As Boolean
            Get
                Return m_Archived
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_Archived, value, "Archived", True)
            End Set
        End Property

#End Region

#Region "Methods"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A whitespace file name or description such as " " is dropped from the output and
            ' comes back as String.Empty, so the spaces are lost.
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_FileName) Then
                m_FileName = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_FileName Is Nothing Then
                m_FileName = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A deserialized link missing either member gets String.Empty here, the same state
            ' OnSerializedMethod leaves behind.
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            If m_FileName Is Nothing Then
                m_FileName = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
