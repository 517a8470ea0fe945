Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' One item of a policy checklist. Attachments and notes hang off it by policychecklist_id
    ''' (PolicyChecklistItemAttachmentLink, PolicyChecklistItemNotesLink).
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "PolicyChecklist", "policychecklist_id", {"policychecklist_id"})>
    Public Class PolicyChecklistItem
        Inherits InsTableObject

#Region " Fields "
        ''' <summary>
        ''' Sole key column of the PolicyChecklist table, and also the column given as the DataTable
        ''' attribute's second argument.
        ''' </summary>
        <DataField("policychecklist_id"), DataMember(Name:="PolicyChecklistId", EmitDefaultValue:=False)>
        Protected m_PolicyChecklistId As IdValue

        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Integer

        <DataField("checklistitemtype_id"), DataMember(Name:="ChecklistItemTypeId", EmitDefaultValue:=False)>
        Protected m_ChecklistItemTypeId As Integer

        ''' <summary>
        ''' Starts as an empty string, so the getter returns "" rather than Nothing for a new item;
        ''' the serialization callbacks below restore that after each round trip.
        ''' </summary>
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' False is the default, so an incomplete item sends no Completed member and reads back as
        ''' False.
        ''' </summary>
        <DataField("completed"), DataMember(Name:="Completed", EmitDefaultValue:=False)>
        Protected m_Completed As Boolean

#End Region

#Region " Properties "
        Public Property PolicyChecklistId() As IdValue
            Get
                ' Lazy creation means reading the id of a new item gives an empty IdValue, never
                ' Nothing, and also stores it in the field.
                If m_PolicyChecklistId Is Nothing Then m_PolicyChecklistId = New IdValue()
                Return m_PolicyChecklistId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PolicyChecklistId, value, "PolicyChecklistId")
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property ChecklistItemTypeId() As Integer
            Get
                Return m_ChecklistItemTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ChecklistItemTypeId, value, "ChecklistItemTypeId")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description")
            End Set
        End Property

        Public Property Completed() As Boolean
            Get
                Return m_Completed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Completed, value, "Completed")
            End Set
        End Property

#End Region

#Region " Serialization Methods "
        ''' <summary>
        ''' Blank strings go out as Nothing, so EmitDefaultValue:=False leaves them out; they read back as "".
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace counts as blank too: a Description of three spaces is set to Nothing and
            ' dropped from the output. It then comes back as "" on both the writing and the
            ' reading side, so the spaces are lost.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing so the object in memory gets its empty-string value back instead
            ' of staying Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Needed because data contract deserialization skips constructors and field
            ' initializers, so a missing Description member would otherwise leave the field
            ' Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
#End Region
    End Class

End Namespace
