' Describes an attachment type row and its links to attachment levels as objects that map to table
' columns through DataField attributes and travel through data-contract serialization under
' DataMember names. AttachmentType holds scalar settings and two IdValue keys, and carries a
' collection of AttachmentTypeAttachmentLevelLink items, each pairing one attachment type id with
' one attachment level id. Scalar setters route each change through the inherited SetFieldValue
' along with the property name. Reads of the IdValue and collection properties create empty
' instances on demand, so callers never get Nothing. Serialization hooks keep Description as
' String.Empty in memory but send a blank one as an absent member.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Attachments

    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "AttachmentType", "attachmenttype_id", New String() {"attachmenttype_id"})>
    Partial Public Class AttachmentType
        Inherits InsTableObject

#Region " Private Fields "

        ''' <summary>
        ''' With EmitDefaultValue False, the serializer omits a member that holds its type's default
        ''' value (Nothing, False or 0). So a Nothing id here, and False flags or a zero queue id in
        ''' the fields below, are not written at all.
        ''' </summary>
        <DataField("attachmenttype_id")>
        <DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)>
        Protected m_AttachmentTypeId As IdValue

        <DataField("is_enabled")>
        <DataMember(Name:="IsEnabled", EmitDefaultValue:=False)>
        Protected m_IsEnabled As Boolean

        <DataField("is_system")>
        <DataMember(Name:="IsSystem", EmitDefaultValue:=False)>
        Protected m_IsSystem As Boolean

        ''' <summary>
        ''' Starts as String.Empty, but a serializer that skips constructors, such as the
        ''' data-contract serializer, does not run this initializer, so OnDeserializedMethod
        ''' restores it.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("workflowqueue_id")>
        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)>
        Protected m_WorkflowQueueId As Int32

        <DataField("assign_diary_to_claim_adjuster")>
        <DataMember(Name:="AssignDiaryToClaimAdjuster", EmitDefaultValue:=False)>
        Protected m_AssignDiaryToClaimAdjuster As Boolean

        <DataField("is_urgent")>
        <DataMember(Name:="IsUrgent", EmitDefaultValue:=False)>
        Protected m_IsUrgent As Boolean

        <DataField("attachmenttypecategory_id")>
        <DataMember(Name:="AttachmentTypeCategoryId", EmitDefaultValue:=False)>
        Protected m_AttachmentTypeCategoryId As IdValue
        ''' <summary>
        ''' Has no DataField attribute, so unlike the fields above it names no column; it is carried
        ''' only as a data member.
        ''' </summary>
        <DataMember(Name:="AttachmentLevels", EmitDefaultValue:=False)>
        Private m_AttachmentLevels As InsCollection(Of AttachmentTypeAttachmentLevelLink)

#End Region

#Region " Public Properties "

        Public Property AttachmentTypeId() As IdValue
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_AttachmentTypeId, value, "AttachmentTypeId", True)
            End Set
            Get
                ' Creates and stores an empty IdValue when the field is Nothing, assigning it
                ' directly rather than through SetFieldValue, so the getter never returns Nothing.
                If m_AttachmentTypeId Is Nothing Then
                    m_AttachmentTypeId = New IdValue
                End If

                Return m_AttachmentTypeId
            End Get
        End Property

        Public Property IsEnabled() As Boolean
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_IsEnabled, value, "IsEnabled", True)
            End Set
            Get
                Return m_IsEnabled
            End Get
        End Property

        Public Property IsSystem() As Boolean
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_IsSystem, value, "IsSystem", True)
            End Set
            Get
                Return m_IsSystem
            End Get
        End Property

        Public Property Description() As String
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
            Get
                Return m_Description
            End Get
        End Property

        Public Property WorkflowQueueId() As Integer
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_WorkflowQueueId, value, "WorkflowQueueId", True)
            End Set
            Get
                Return m_WorkflowQueueId
            End Get
        End Property

        Public Property AssignDiaryToClaimAdjuster() As Boolean
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_AssignDiaryToClaimAdjuster, value, "AssignDiaryToClaimAdjuster", True)
            End Set
            Get
                Return m_AssignDiaryToClaimAdjuster
            End Get
        End Property

        Public Property IsUrgent() As Boolean
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_IsUrgent, value, "IsUrgent", True)
            End Set
            Get
                Return m_IsUrgent
            End Get
        End Property

        Public Property AttachmentLevels() As InsCollection(Of AttachmentTypeAttachmentLevelLink)
            Set(ByVal value As InsCollection(Of AttachmentTypeAttachmentLevelLink))
                ' Assigns directly, unlike the other setters, so whatever SetFieldValue does for
                ' them is not done for this collection; a Nothing value is accepted and the next
                ' read replaces it with an empty collection.
                m_AttachmentLevels = value
            End Set
            Get
                If m_AttachmentLevels Is Nothing Then
                    m_AttachmentLevels = New InsCollection(Of AttachmentTypeAttachmentLevelLink)
                End If

                Return m_AttachmentLevels
            End Get
        End Property


#End Region

        Public Property AttachmentTypeCategoryId As IdValue
            Get
                If m_AttachmentTypeCategoryId Is Nothing Then
                    m_AttachmentTypeCategoryId = New IdValue
                End If

                Return m_AttachmentTypeCategoryId
            End Get
            Set(value As IdValue)
                SetFieldValue(Of IdValue)(m_AttachmentTypeCategoryId, value, "AttachmentTypeCategoryId", True)
            End Set
        End Property

#Region " Methods "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Turns a blank or whitespace-only description into Nothing just before writing, so
            ' that EmitDefaultValue False drops the member instead of sending empty text.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts String.Empty back once writing ends, so the live object does not keep Nothing;
            ' a description of three spaces therefore comes out of serialization as String.Empty,
            ' not as the original spaces.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A description absent from the incoming data leaves the field Nothing, because the
            ' initializer did not run; this restores String.Empty so Description keeps returning
            ' text.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region

    End Class

#Region " Link Objects "

    ''' <summary>
    ''' Link row keyed on two columns, attachmenttype_id and attachmentlevel_id, with an empty
    ''' string where AttachmentType names its single key column; instances sit in
    ''' AttachmentType.AttachmentLevels.
    ''' </summary>
    <Serializable(), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     DataTable("Connection_Company", "AttachmentTypeAttachmentLevelLink", "", New String() {"attachmenttype_id", "attachmentlevel_id"})>
    Public Class AttachmentTypeAttachmentLevelLink
        Inherits InsTableObject

        <DataField("attachmenttype_id")>
        <DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)>
        Protected m_AttachmentTypeId As IdValue

        <DataField("attachmentlevel_id")>
        <DataMember(Name:="AttachmentLevelId", EmitDefaultValue:=False)>
        Protected m_AttachmentLevelId As IdValue

        Public Property AttachmentTypeId() As IdValue
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_AttachmentTypeId, value, "AttachmentTypeId", True)
            End Set
            Get
                ' Same lazy creation as in AttachmentType: the first read of a Nothing id stores a
                ' new IdValue, so reading alone changes the field.
                If m_AttachmentTypeId Is Nothing Then
                    m_AttachmentTypeId = New Diamond.Common.Objects.IdValue
                End If

                Return m_AttachmentTypeId
            End Get
        End Property

        Public Property AttachmentLevelId() As IdValue
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_AttachmentLevelId, value, "AttachmentLevelId", True)
            End Set
            Get
                If m_AttachmentLevelId Is Nothing Then
                    m_AttachmentLevelId = New Diamond.Common.Objects.IdValue
                End If

                Return m_AttachmentLevelId
            End Get
        End Property

    End Class

#End Region

End Namespace
