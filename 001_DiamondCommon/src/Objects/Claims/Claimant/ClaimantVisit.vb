' Records one visit by a claimant to a medical provider, keyed on claim control id, claimant
' number and visit number. It also holds the provider type and id, the provider's name, the visit
' type, visit and follow-up dates, and a status id. Every setter passes the value, its property
' name and True to SetFieldValue. The serialization hooks are empty, so strings left as Nothing
' and dates are written and read as held, unlike ClaimantFirm, which normalizes its dates.
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantVisit")> _
    <Attributes.DataTable("connection_company", "ClaimantVisit", "", New String() {"claimcontrol_id", "claimant_num", "claimantvisit_num"})> _
    Public Class ClaimantVisit
        Inherits InsObject

#Region " Constructors "

        Public Sub New()

        End Sub

#End Region

#Region " Properties "

#Region " ClaimControlId "

        <Attributes.DataField("claimcontrol_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " ClaimantNum "

        <Attributes.DataField("claimant_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

#End Region

#Region " ClaimantVisitNum "

        ''' <summary>
        ''' This is the third key part. Nothing in this class assigns or increments it; its value
        ''' comes only through the property or through deserialization.
        ''' </summary>
        <Attributes.DataField("claimantvisit_num")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantVisitNum")> _
        Protected m_ClaimantVisitNum As Integer
        Public Property ClaimantVisitNum() As Integer
            Get
                Return m_ClaimantVisitNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantVisitNum, value, "ClaimantVisitNum", True)
            End Set
        End Property

#End Region

#Region " MedicalProviderTypeId "

        ''' <summary>
        ''' The provider's type and id are held as separate values. Nothing here checks that
        ''' MedicalProviderId belongs to MedicalProviderTypeId.
        ''' </summary>
        <Attributes.DataField("medicalprovidertype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="MedicalProviderTypeId")> _
        Protected m_MedicalProviderTypeId As Integer
        Public Property MedicalProviderTypeId() As Integer
            Get
                Return m_MedicalProviderTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MedicalProviderTypeId, value, "MedicalProviderTypeId", True)
            End Set
        End Property

#End Region

#Region " MedicalProviderId "

        <Attributes.DataField("medicalprovider_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="MedicalProviderId")> _
        Protected m_MedicalProviderId As Integer
        Public Property MedicalProviderId() As Integer
            Get
                Return m_MedicalProviderId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MedicalProviderId, value, "MedicalProviderId", True)
            End Set
        End Property

#End Region

#Region " MedicalProviderName "

        ''' <summary>
        ''' This is the only field here whose DataField passes True as a second argument.
        ''' ClaimantFirm uses the same form for its display-only fields, such as firm_name.
        ''' </summary>
        <Attributes.DataField("medicalprovider_name", True)> _
        <DataMember(EmitDefaultValue:=False, Name:="MedicalProviderName")> _
        Protected m_MedicalProviderName As String
        Public Property MedicalProviderName() As String
            Get
                Return m_MedicalProviderName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MedicalProviderName, value, "MedicalProviderName", True)
            End Set
        End Property

#End Region

#Region " ClaimantVisitTypeId "

        <Attributes.DataField("claimantvisittype_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantVisitTypeId")> _
        Protected m_ClaimantVisitTypeId As Integer
        Public Property ClaimantVisitTypeId() As Integer
            Get
                Return m_ClaimantVisitTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantVisitTypeId, value, "ClaimantVisitTypeId", True)
            End Set
        End Property

#End Region

#Region " VisitDate "

        ''' <summary>
        ''' This InsDateTime has no initializer and no hook handling, so callers see whatever state
        ''' a new or deserialized InsDateTime has.
        ''' </summary>
        <Attributes.DataField("visit_date")> _
        <DataMember(EmitDefaultValue:=False, Name:="VisitDate")> _
        Protected m_VisitDate As InsDateTime
        Public Property VisitDate() As InsDateTime
            Get
                Return m_VisitDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_VisitDate, value, "VisitDate", True)
            End Set
        End Property

#End Region

#Region " FollowUpDate "

        ''' <summary>
        ''' No rule here ties FollowUpDate to VisitDate; either can be set on its own.
        ''' </summary>
        <Attributes.DataField("followup_date")> _
        <DataMember(EmitDefaultValue:=False, Name:="FollowUpDate")> _
        Protected m_FollowUpDate As InsDateTime
        Public Property FollowUpDate() As InsDateTime
            Get
                Return m_FollowUpDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_FollowUpDate, value, "FollowUpDate", True)
            End Set
        End Property

#End Region

#Region " ClaimantVisitStatusId "

        ''' <summary>
        ''' Integer ids default to 0. With EmitDefaultValue:=False, a status of 0 is omitted when
        ''' serialized and read back as 0.
        ''' </summary>
        <Attributes.DataField("claimantvisitstatus_id")> _
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantVisitStatusId")> _
        Protected m_ClaimantVisitStatusId As Integer
        Public Property ClaimantVisitStatusId() As Integer
            Get
                Return m_ClaimantVisitStatusId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimantVisitStatusId, value, "ClaimantVisitStatusId", True)
            End Set
        End Property

#End Region

#End Region

#Region " Serialization Place Holders "

        ''' <summary>
        ''' This hook is empty. In ClaimantFirm, changes made by the equivalent hook are undone in
        ''' OnSerialized and OnDeserialized, and any logic added here would need the same pairing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region

    End Class

End Namespace
