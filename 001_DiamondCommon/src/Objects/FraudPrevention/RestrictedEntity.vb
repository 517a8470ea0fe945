' A fraud-prevention restricted entity that carries a Name, a reason type, remarks, a user id and
' a read-only related policy. The constructor leaves Name as Nothing, whereas Create attaches a
' new Name tagged with the restricted-entity name source. ToString shows that name's DisplayName
' only when Name is set. Name has no DataField, so unlike the other fields it carries only a
' DataMember.
Imports Diamond.Common.Enums.FraudPrevention.RestrictedEntity

Namespace Objects.FraudPrevention
<Serializable()> _
<System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/RestrictedEntity")> _
Public Class RestrictedEntity
    Inherits InsTableObject

#Region " GENERAL MEMBERS "

    <Attributes.DataField("fraudpreventionrestrictedentity_id")> <System.Runtime.Serialization.DataMember(Name:="RestrictedEntityId", EmitDefaultValue:=False)> Protected m_RestrictedEntityId As Integer
    ''' <summary>
    ''' Stays Nothing after New, so Name.DisplayName and the other Name members can be read safely
    ''' only on instances from Create or after Name is assigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As Name
    <Attributes.DataField("fraudpreventionrestrictedentityreasontype_id")> <System.Runtime.Serialization.DataMember(Name:="ReasonTypeId", EmitDefaultValue:=False)> Protected m_ReasonTypeId As ReasonType
    ''' <summary>
    ''' Its DataField takes the second True argument, the same as the user name fields of
    ''' EntitySearchLogRecord.
    ''' </summary>
    <Attributes.DataField("related_policy", True)> <System.Runtime.Serialization.DataMember(Name:="RelatedPolicy", EmitDefaultValue:=False)> Protected m_RelatedPolicy As String
    <Attributes.DataField("remarks")> <System.Runtime.Serialization.DataMember(Name:="Remarks", EmitDefaultValue:=False)> Protected m_Remarks As String
    <Attributes.DataField("users_id")> <System.Runtime.Serialization.DataMember(Name:="UserId", EmitDefaultValue:=False)> Protected m_UserId As Integer

#End Region

    Public Sub New()
        MyBase.New()
    End Sub

    Public Property RestrictedEntityId() As Integer
        Get
            Return m_RestrictedEntityId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_RestrictedEntityId, value, "RestrictedEntityId", True)
        End Set
    End Property

    Public Property Name() As Name
        Get
            Return m_Name
        End Get
        Set(ByVal value As Name)
            SetFieldValue(m_Name, value, "Name", True)
        End Set
    End Property

    Public Property ReasonTypeId() As ReasonType
        Get
            Return m_ReasonTypeId
        End Get
        Set(ByVal value As ReasonType)
            SetFieldValue(m_ReasonTypeId, value, "ReasonTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Has no setter, so outside code cannot assign it. m_RelatedPolicy still carries a DataMember,
    ''' so a deserialized copy keeps the value.
    ''' </summary>
    Public ReadOnly Property RelatedPolicy() As String
        Get
            Return m_RelatedPolicy
        End Get
    End Property

    Public Property Remarks() As String
        Get
            Return m_Remarks
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Remarks, value, "Remarks", True)
        End Set
    End Property

    Public Property UserId() As Integer
        Get
            Return m_UserId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_UserId, value, "UserId", True)
        End Set
    End Property

    ''' <summary>
    ''' Builds a new Name whose NameAddressSourceId is FraudPreventionRestrictedEntity. Everything
    ''' else stays at its default, for example RestrictedEntityId 0 and Remarks Nothing.
    ''' </summary>
    Public Shared Function Create() As RestrictedEntity
        Dim imageItem As New RestrictedEntity()
        imageItem.Name = New Name()
        imageItem.Name.NameAddressSourceId = Common.Enums.NameAddressSource.FraudPreventionRestrictedEntity
        Return imageItem
    End Function

    ''' <summary>
    ''' Falls back to the base ToString when Name is Nothing, as it is on an instance built with New
    ''' rather than Create.
    ''' </summary>
    Public Overrides Function ToString() As String
        If Me.Name IsNot Nothing Then
            Return Me.Name.DisplayName
        Else
            Return MyBase.ToString
        End If
    End Function

End Class
End Namespace
