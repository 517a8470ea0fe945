' Describes one claimant row as a serializable business object: each Protected field is tied both
' to a table column through DataField and to a contract member through DataMember. Every public
' property setter routes writes through the inherited SetFieldValue, passing the backing field,
' the new value and the property name. The attached ClaimCarrier is neither a column nor a
' contract member; it is reached through the Carrier property and registered as an entry in the
' lazily built Children collection. Three serialization callbacks run in sequence: before writing,
' blank strings become Nothing so they are left out; after writing, and again after reading,
' Nothing is turned back into an empty string.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant

''' <summary>
''' The last two columns named in the DataTable attribute are the same claimcontrol_id and
''' claimant_num columns that the first two fields below map to.
''' </summary>
<Serializable()>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimantForCarrier")>
<DataTable("connection_company", "Claimant", "", "claimcontrol_id", "claimant_num")> _
<Entity("ClaimantNameLink", "ClaimantAddressLink", "ClaimantPhoneLink", "ClaimantEmailLink", True, False, False, False, False)>
Public Class ClaimantForCarrier
    Inherits InsObject

    ''' <summary>
    ''' Every DataMember in this class sets EmitDefaultValue to False. An Integer left at 0, a
    ''' Boolean left at False, or a reference left at Nothing is therefore left out of the
    ''' serialized output, and it comes back as that same default when read.
    ''' </summary>
    <DataField("claimcontrol_id")>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
    Protected m_ClaimControlId As Integer

    <DataField("claimant_num")>
    <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
    Protected m_ClaimantNum As Integer

    ''' <summary>
    ''' Carries no DataField or DataMember attribute, so it is not part of the data contract or the
    ''' column mapping; other code reaches it only through the Carrier property and the Children
    ''' collection.
    ''' </summary>
    Protected m_Carrier As New ClaimCarrier()

    <DataField("users_id")>
    <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
    Protected m_UsersId As Integer

    <DataField("claimantstatus_id")>
    <DataMember(Name:="ClaimantStatusId", EmitDefaultValue:=False)>
    Protected m_ClaimantStatusId As Integer

    <DataField("claimattorney_id")>
    <DataMember(Name:="ClaimAttorneyId", EmitDefaultValue:=False)>
    Protected m_ClaimAttorneyId As Integer

    <DataField("claimfirm_id")>
    <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
    Protected m_ClaimFirmId As Integer


    <DataField("claimfinancials_num")>
    <DataMember(Name:="ClaimFinancialsNumber", EmitDefaultValue:=False)>
    Protected m_ClaimFinancialsNumber As Integer

    <DataField("claimanttype_id")>
    <DataMember(Name:="ClaimantTypeId", EmitDefaultValue:=False)>
    Protected m_ClaimantTypeId As Integer

    <DataField("relationship_id")>
    <DataMember(Name:="RelationshipId", EmitDefaultValue:=False)>
    Protected m_RelationshipId As Integer

    ''' <summary>
    ''' The column is claimcarrier_id, but the contract name is CarrierId. The DataMember name, not
    ''' the field or column name, is what appears in serialized data.
    ''' </summary>
    <DataField("claimcarrier_id")>
    <DataMember(Name:="CarrierId", EmitDefaultValue:=False)>
    Protected m_CarrierId As Integer

    <DataField("claimcarrieradjuster_id")>
    <DataMember(Name:="ClaimCarrierAdjusterId", EmitDefaultValue:=False)>
    Protected m_ClaimCarrierAdjusterId As Integer


    <DataField("claimcontrolvehicle_num")>
    <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlVehicleNum As Integer

    <DataField("claimcontrolproperty_num")>
    <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
    Protected m_ClaimControlPropertyNum As Integer

    <DataField("applicant_num")>
    <DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)>
    Protected m_ApplicantNum As Integer

    <DataField("driver_num")>
    <DataMember(Name:="DriverNum", EmitDefaultValue:=False)>
    Protected m_DriverNum As Integer

    <DataField("unit_num")>
    <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
    Protected m_UnitNum As Integer

    <DataField("claimpayee_id")>
    <DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
    Protected m_ClaimPayeeId As IdValue

    ''' <summary>
    ''' Four fields pass True as a second DataField argument: this one, adstate, code and
    ''' injurydescription. Every other mapped field passes only the column name.
    ''' </summary>
    <DataField("saveforlossnotice", True)>
    <DataMember(Name:="SaveForLossNotice", EmitDefaultValue:=False)>
    Protected m_SaveForLossNotice As Boolean

    ''' <summary>
    ''' This string and the next three start as Nothing, whereas ADState, Code and InjuryDescription
    ''' start as empty strings. After the object has been serialized or deserialized once, all seven
    ''' hold an empty string instead of Nothing.
    ''' </summary>
    <DataField("property_dscr")>
    <DataMember(Name:="PropertyDescription", EmitDefaultValue:=False)>
    Protected m_PropertyDescription As String

    <DataField("carrier_policy_number")>
    <DataMember(Name:="CarrierPolicyNumber", EmitDefaultValue:=False)>
    Protected m_CarrierPolicyNumber As String

    <DataField("carrier_claim_number")>
    <DataMember(Name:="CarrierClaimNumber", EmitDefaultValue:=False)>
    Protected m_CarrierClaimNumber As String

    <DataField("carrier_remark")>
    <DataMember(Name:="CarrierRemark", EmitDefaultValue:=False)>
    Protected m_CarrierRemark As String

    <DataField("claimclueoperator_id")>
    <DataMember(Name:="ClaimClueOperatorId", EmitDefaultValue:=False)>
    Protected m_ClaimClueOperatorId As Integer

    <DataField("driverexcludetype_id")>
    <DataMember(Name:="DriverExcludeTypeId", EmitDefaultValue:=False)>
    Protected m_DriverExcludeTypeId As Integer

    ''' <summary>
    ''' A data contract serializer rebuilds objects without running constructors or field
    ''' initializers, so this String.Empty default is lost on deserialization and
    ''' OnDeserializedMethod has to restore it.
    ''' </summary>
    <DataField("adstate", True)>
    <DataMember(Name:="ADState", EmitDefaultValue:=False)>
    Protected m_ADState As String = String.Empty

    <DataField("code", True)>
    <DataMember(Name:="Code", EmitDefaultValue:=False)>
    Protected m_Code As String = String.Empty

    <DataField("injurydescription", True)>
    <DataMember(Name:="InjuryDescription", EmitDefaultValue:=False)>
    Protected m_InjuryDescription As String = String.Empty

#Region " Class Property Declarations "

    Public Property ClaimControlId() As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal Value As Integer)
            ' Writes go through SetFieldValue rather than straight into the field. The string
            ' passed alongside the value is the property's own name, and every setter here follows
            ' that same pattern.
            SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ClaimantNum() As Integer
        Get
            Return m_ClaimantNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimantNum, Value, "ClaimantNum", True)
        End Set
    End Property

    Public Property Carrier() As ClaimCarrier
        Get
            ' The field initializer is skipped when a data contract serializer rebuilds the
            ' object, and the setter may store Nothing. Creating a fresh ClaimCarrier here means
            ' the getter never returns Nothing.
            If m_Carrier Is Nothing Then m_Carrier = New ClaimCarrier
            Return m_Carrier
        End Get
        Set(ByVal Value As ClaimCarrier)
            ' Carrier is the only setter in the class that passes False as the final SetFieldValue
            ' argument; every other setter passes True.
            SetFieldValue(m_Carrier, Value, "Carrier", False)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_UsersId, Value, "UsersId", True)
        End Set
    End Property

    Public Property ClaimantStatusId() As Integer
        Get
            Return m_ClaimantStatusId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimantStatusId, Value, "ClaimantStatusId", True)
        End Set
    End Property

    Public Property ClaimAttorneyId() As Integer
        Get
            Return m_ClaimAttorneyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimAttorneyId, Value, "ClaimAttorneyId", True)
        End Set
    End Property

    Public Property ClaimFirmId() As Integer
        Get
            Return m_ClaimFirmId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimFirmId, Value, "ClaimFirmId", True)
        End Set
    End Property

    Public Property ClaimFinancialsNumber() As Integer
        Get
            Return m_ClaimFinancialsNumber
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimFinancialsNumber, Value, "ClaimFinancialsNumber", True)
        End Set
    End Property

    Public Property ClaimantTypeId() As Integer
        Get
            Return m_ClaimantTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimantTypeId, Value, "ClaimantTypeId", True)
        End Set
    End Property

    Public Property RelationshipId() As Integer
        Get
            Return m_RelationshipId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_RelationshipId, Value, "RelationshipId", True)
        End Set
    End Property

    Public Property CarrierId() As Integer
        Get
            Return m_CarrierId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_CarrierId, Value, "CarrierId", True)
        End Set
    End Property

    Public Property ClaimCarrierAdjusterId() As Integer
        Get
            Return m_ClaimCarrierAdjusterId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimCarrierAdjusterId, Value, "ClaimCarrierAdjusterId", True)
        End Set
    End Property


    Public Property ClaimControlVehicleNum() As Integer
        Get
            Return m_ClaimControlVehicleNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimControlVehicleNum, Value, "ClaimControlVehicleNum", True)
        End Set
    End Property

    Public Property ClaimControlPropertyNum() As Integer
        Get
            Return m_ClaimControlPropertyNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimControlPropertyNum, Value, "ClaimControlPropertyNum", True)
        End Set
    End Property

    Public Property ApplicantNum() As Integer
        Get
            Return m_ApplicantNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ApplicantNum, Value, "ApplicantNum", True)
        End Set
    End Property

    Public Property DriverNum() As Integer
        Get
            Return m_DriverNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_DriverNum, Value, "DriverNum", True)
        End Set
    End Property

    Public Property UnitNum() As Integer
        Get
            Return m_UnitNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_UnitNum, Value, "UnitNum", True)
        End Set
    End Property
    Public Property ClaimPayeeId() As IdValue
        Get
            Return m_ClaimPayeeId
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
        End Set
    End Property

    Public Property SaveForLossNotice() As Boolean
        Get
            Return m_SaveForLossNotice
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_SaveForLossNotice, Value, "SaveForLossNotice", True)
        End Set
    End Property

    Public Property PropertyDescription() As String
        Get
            Return m_PropertyDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_PropertyDescription, Value, "PropertyDescription", True)
        End Set
    End Property

    Public Property CarrierPolicyNumber() As String
        Get
            Return m_CarrierPolicyNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_CarrierPolicyNumber, Value, "CarrierPolicyNumber", True)
        End Set
    End Property

    Public Property CarrierClaimNumber() As String
        Get
            Return m_CarrierClaimNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_CarrierClaimNumber, Value, "CarrierClaimNumber", True)
        End Set
    End Property

    Public Property CarrierRemark() As String
        Get
            Return m_CarrierRemark
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_CarrierRemark, Value, "CarrierRemark", True)
        End Set
    End Property

    Public Property ClaimClueOperatorId() As Integer
        Get
            Return m_ClaimClueOperatorId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimClueOperatorId, Value, "ClaimClueOperatorId", True)
        End Set
    End Property

    Public Property DriverExcludeTypeId() As Integer
        Get
            Return m_DriverExcludeTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_DriverExcludeTypeId, Value, "DriverExcludeTypeId", True)
        End Set
    End Property

    Public Property ADState() As String
        Get
            Return m_ADState
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ADState, Value, "ADState", True)
        End Set
    End Property
    Public Property Code() As String
        Get
            Return m_Code
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Code, Value, "Code", True)
        End Set
    End Property
    Public Property InjuryDescription() As String
        Get
            Return m_InjuryDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_InjuryDescription, Value, "InjuryDescription", True)
        End Set
    End Property


#End Region


    ''' <summary>
    ''' Return the children classes, includes the ClaimCarrier object
    ''' </summary>
    <NonSerialized()>
    Private m_Children As Children(Of ClaimantForCarrier)
    ''' <summary>
    ''' The collection is built once per instance on first access and then cached in m_Children.
    ''' Because that field is NonSerialized, a deserialized object starts without it and rebuilds it
    ''' the same way on first access.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Global.Diamond.Common.Objects.Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of ClaimantForCarrier)(MyBase.Children)
                ' Both lambdas go through the Carrier property rather than the field. Reading
                ' therefore yields a new ClaimCarrier instead of Nothing, and a replacement
                ' carrier is applied through SetFieldValue like any other property change.
                m_Children.Add(Of ClaimCarrier)("Carrier", Function(x) x.Carrier, Sub(x, y) x.Carrier = y)
            End If
            Return m_Children
        End Get
    End Property

#Region " Override Serializing/Deserializing Methods "

    ''' <summary>
    ''' Set the empty strings to Nothing before serialize to minimize the data size
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' With EmitDefaultValue False, a Nothing string is omitted from the output, so turning
        ' blank values into Nothing shrinks the payload. Whitespace counts as blank: a Code
        ' holding three spaces is written as absent. Only the seven string fields need this,
        ' because the Integer and Boolean fields are already omitted when at their defaults.
        If String.IsNullOrWhiteSpace(m_PropertyDescription) Then m_PropertyDescription = Nothing
        If String.IsNullOrWhiteSpace(m_CarrierPolicyNumber) Then m_CarrierPolicyNumber = Nothing
        If String.IsNullOrWhiteSpace(m_CarrierClaimNumber) Then m_CarrierClaimNumber = Nothing
        If String.IsNullOrWhiteSpace(m_CarrierRemark) Then m_CarrierRemark = Nothing

        If String.IsNullOrWhiteSpace(m_ADState) Then m_ADState = Nothing
        If String.IsNullOrWhiteSpace(m_Code) Then m_Code = Nothing
        If String.IsNullOrWhiteSpace(m_InjuryDescription) Then m_InjuryDescription = Nothing
    End Sub

    ''' <summary>
    ''' After serialize revert the values back to empty string since those fields are designed as not-null
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs once writing has finished and puts empty strings back so the live object does not
        ' keep the Nothing values set by OnSerializingMethod. Blank text does not survive
        ' unchanged: a Code of three spaces becomes Nothing before writing and String.Empty here.
        ' A field that was Nothing before serializing, such as an unset PropertyDescription, also
        ' ends up as String.Empty.
        If m_PropertyDescription Is Nothing Then m_PropertyDescription = String.Empty
        If m_CarrierPolicyNumber Is Nothing Then m_CarrierPolicyNumber = String.Empty
        If m_CarrierClaimNumber Is Nothing Then m_CarrierClaimNumber = String.Empty
        If m_CarrierRemark Is Nothing Then m_CarrierRemark = String.Empty

        If m_ADState Is Nothing Then m_ADState = String.Empty
        If m_Code Is Nothing Then m_Code = String.Empty
        If m_InjuryDescription Is Nothing Then m_InjuryDescription = String.Empty
    End Sub

    ''' <summary>
    ''' After deserialize the object replace the null values in the not-null fields with empty string
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Any blank string was omitted by the writer, so it arrives here as Nothing. Filling it
        ' with String.Empty gives callers the same empty-string value they would see on an object
        ' that was set up in memory rather than read back.
        If m_PropertyDescription Is Nothing Then m_PropertyDescription = String.Empty
        If m_CarrierPolicyNumber Is Nothing Then m_CarrierPolicyNumber = String.Empty
        If m_CarrierClaimNumber Is Nothing Then m_CarrierClaimNumber = String.Empty
        If m_CarrierRemark Is Nothing Then m_CarrierRemark = String.Empty

        If m_ADState Is Nothing Then m_ADState = String.Empty
        If m_Code Is Nothing Then m_Code = String.Empty
        If m_InjuryDescription Is Nothing Then m_InjuryDescription = String.Empty
    End Sub

#End Region

End Class

End Namespace
