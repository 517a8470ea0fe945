' Holds one loss notice as a serializable data contract. It carries master and image records, loss
' details, the people and places involved, many child lists, and policy header values such as
' number, dates, company and agency. Most object-valued properties create their value on first
' read, so callers rarely see Nothing, and most setters go through the inherited SetFieldValue.
' The Children property registers each child object under its contract name with getter and setter
' delegates. Three serialization callbacks turn blank strings, empty tab arrays and empty dates
' into Nothing so they are left out of the output, then restore empty values after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.PoliceFire
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Attributes
Imports System.Drawing
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Objects.Claims.Witness
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.EFT

Namespace Objects.Claims.LossNotice
<Serializable()> _
<DataContract(Name:="ClaimLossNoticeData", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(LnVehicle)), _
KnownType(GetType(LnProperty)), _
KnownType(GetType(LnAircraft)), _
KnownType(GetType(LnAirport)), _
KnownType(GetType(ThirdParty)), _
KnownType(GetType(LnVehicleAppraisal)), _
KnownType(GetType(LnPropertyAppraisal)), _
KnownType(GetType(LnAircraftAppraisal)), _
KnownType(GetType(LnAirportAppraisal)), _
KnownType(GetType(Witness)), _
KnownType(GetType(WitnessList)), _
KnownType(GetType(ClaimControl.TrackingType)), _
KnownType(GetType(ComboData2)), _
KnownType(GetType(EftAccountPolicyHolder))> _
Partial Public Class LossNoticeData
    Inherits InsObject

#Region " Serialized Properties "

#Region "      Private Member Declarations "

    ''' <summary>
    ''' Every field here uses EmitDefaultValue:=False, so a field still at its type default
    ''' (Nothing, 0 or False) is left out of the serialized output and keeps that default when read
    ''' back. This field and m_LnImage start as Nothing and rely on their property getters to create
    ''' an instance.
    ''' </summary>
    <DataMember(Name:="LnMaster", EmitDefaultValue:=False)> _
    Protected m_LnMaster As LnMaster

    <DataMember(Name:="LnImage", EmitDefaultValue:=False)> _
    Protected m_LnImage As LnImage

    ''' <summary>
    ''' The New initializer runs only when the object is constructed normally. Data-contract
    ''' deserialization creates the object without running constructors or field initializers, so
    ''' after reading, this is Nothing unless the element was present. That is why the getter still
    ''' checks for Nothing even though the field is initialized here.
    ''' </summary>
    <DataMember(Name:="ReportedBy", EmitDefaultValue:=False)> _
    Protected m_ReportedBy As New ReportedBy

    <DataMember(Name:="LnLossInfo", EmitDefaultValue:=False)> _
    Protected m_LnLossInfo As New LossInformation

    <DataMember(Name:="LossAddress", EmitDefaultValue:=False)> _
    Protected m_LossAddress As New Address

    <DataMember(Name:="Personnel", EmitDefaultValue:=False)> _
    Protected m_Personnel As New PersonnelData

    <DataMember(Name:="Contact", EmitDefaultValue:=False)> _
    Protected m_Contact As New Contact

    <DataMember(Name:="ClaimPoliceFire", EmitDefaultValue:=False)> _
    Protected m_ClaimPoliceFire As New ClaimPoliceFire

    ''' <summary>
    ''' An id of 0 is not emitted and reads back as 0, so on the wire a zero id and an absent id
    ''' look the same. The same holds for the other Integer fields, such as PolicyId, PolicyImageNum
    ''' and ReportedByClaimantNum.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Protected m_ClaimControlId As Integer

    ''' <summary>
    ''' DataField and DataMember give different names for the same field. The DataMember Name is the
    ''' one that decides the element name in the serialized data.
    ''' </summary>
    <DataField("external_claim_identifier")> _
    <DataMember(Name:="ExternalClaimIdentifier", EmitDefaultValue:=False)> _
    Protected m_ExternalClaimIdentifier As String

    ''' <summary>
    ''' PolicyMessage and PolicyStatus take part in the blank-to-Nothing and Nothing-to-empty
    ''' handling in the callbacks at the end of the class, together with the company, agency, policy
    ''' number and external string fields.
    ''' </summary>
    <DataMember(Name:="PolicyMessage", EmitDefaultValue:=False)> _
    Protected m_PolicyMessage As String

    <DataMember(Name:="PolicyStatus", EmitDefaultValue:=False)> _
    Protected m_PolicyStatus As String

    ''' <summary>
    ''' This field, m_PolicyLockedReasonId and m_PolicyCharacteristics are Private. Their setters
    ''' assign the field directly instead of calling SetFieldValue, and none of the three is touched
    ''' by the serialization callbacks.
    ''' </summary>
    <DataMember(Name:="DCPolicyLocked", EmitDefaultValue:=False)> _
    Private m_DCPolicyLocked As Boolean

    <DataMember(Name:="PolicyLockedReasonId", EmitDefaultValue:=False)> _
    Private m_PolicyLockedReasonId As Integer

    <DataMember(Name:="PolicyCharacteristics", EmitDefaultValue:=False)> _
    Private m_PolicyCharacteristics As String

    ''' <summary>
    ''' Drawing.Color is a structure, so this field always holds a value. With
    ''' EmitDefaultValue:=False it is left out only while it equals the default Color, which is
    ''' Color.Empty.
    ''' </summary>
    <DataMember(Name:="PolicyMessageColor", EmitDefaultValue:=False)> _
    Protected m_PolicyMessageColor As Drawing.Color

    <DataField("company_name", True)> _
    <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
    Protected m_CompanyName As String

    <DataField("agency_name", True)> _
    <DataMember(Name:="AgencyName", EmitDefaultValue:=False)> _
    Protected m_AgencyName As String

    <DataField("agencyproducer_name", True)> _
    <DataMember(Name:="AgencyProducerName", EmitDefaultValue:=False)> _
    Protected m_AgencyProducerName As String

    ''' <summary>
    ''' The serialization callbacks call IsEmpty, SetToNothing, IsNothing and SetToEmpty directly on
    ''' this field and on m_PolicyExpirationDate. This switches each date between an empty state and
    ''' a nothing state around every write and after every read.
    ''' </summary>
    <DataField("eff_date", True)> _
    <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)> _
    Protected m_PolicyEffectiveDate As InsDateTime

    <DataField("exp_date", True)> _
    <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> _
    Protected m_PolicyExpirationDate As InsDateTime

    <DataField("policy_id", True)> _
    <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
    Protected m_PolicyId As Integer

    <DataField("policyimage_num", True)> _
    <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
    Protected m_PolicyImageNum As Integer

    <DataField("policy_number", True)> _
    <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
    Protected m_PolicyNumber As String

    <DataField("external_underwriter", True)> _
    <DataMember(Name:="ExternalUnderwriter", EmitDefaultValue:=False)> _
    Protected m_ExternalUnderwriter As String

    <DataField("external_submission_num", True)> _
    <DataMember(Name:="ExternalSubmissionNum", EmitDefaultValue:=False)> _
    Protected m_ExternalSubmissionNum As String

    <DataField("external_account_type", True)> _
    <DataMember(Name:="ExternalAccountType", EmitDefaultValue:=False)> _
    Protected m_ExternalAccountType As String

    <DataField("external_customer_account_number", True)> _
    <DataMember(Name:="ExternalCustomerAccountNumber", EmitDefaultValue:=False)> _
    Protected m_ExternalCustomerAccountNumber As String

    ''' <summary>
    ''' False is the default and is omitted from the output; only a True value for OnePage is
    ''' written.
    ''' </summary>
    <DataField("OnePage", True)> _
    <DataMember(Name:="OnePage", EmitDefaultValue:=False)> _
    Protected m_OnePage As Boolean

    <DataField("is_external_policy", True)> _
    <DataMember(Name:="IsExternalPolicy", EmitDefaultValue:=False)> _
    Protected m_IsExternalPolicy As Boolean

    <DataMember(Name:="CreateDiaryForAttachments", EmitDefaultValue:=False)> _
    Protected m_CreateDiaryForAttachments As Boolean

    ''' <summary>
    ''' A newly constructed object starts at SaveAttempt.First. A deserialized object skips this
    ''' initializer, so if the element is absent the field holds the enum's zero value, whichever
    ''' member that is.
    ''' </summary>
    <DataMember(Name:="SubmitAttempt", EmitDefaultValue:=False)> _
    Protected m_SubmitAttempt As SaveAttempt = SaveAttempt.First

    <DataMember(Name:="NewLossNotice", EmitDefaultValue:=False)> _
    Protected m_NewLossNotice As Boolean

    <DataMember(Name:="HasAttachments", EmitDefaultValue:=False)> _
    Protected m_HasAttachments As Boolean

    <DataMember(Name:="LOBTabs", EmitDefaultValue:=False)> _
    Private m_LOBTabs As LOBTabs

    <DataMember(Name:="Agency", EmitDefaultValue:=False)> _
    Private m_Agency As ClaimEntity


    <DataMember(Name:="ReportedByClaimantNum", EmitDefaultValue:=False)> _
    Protected m_ReportedByClaimantNum As Integer

    ''' <summary>
    ''' This count is stored on its own. Nothing in this class keeps it in step with the Witnesses
    ''' or WitnessList collections.
    ''' </summary>
    <DataMember(Name:="WitnessCount", EmitDefaultValue:=False)> _
    Private m_WitnessCount As Integer

    ''' <summary>
    ''' Before writing, an empty array is turned into Nothing so no empty element is emitted. After
    ''' writing and after reading, Nothing becomes an empty array. A freshly constructed object
    ''' still holds Nothing here until one of those callbacks runs.
    ''' </summary>
    <DataMember(Name:="LoadedTabs", EmitDefaultValue:=False)> _
    Private m_LoadedTabs As String()

    ''' <summary>
    ''' NonSerialized keeps the registry out of binary serialization, and without a DataMember it is
    ''' also outside the data contract. After either kind of deserialization it is Nothing, and the
    ''' Children property rebuilds it on first use.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of LossNoticeData)


#End Region

#Region "      Public Property Wrappers "

    ''' <summary>
    ''' Reading creates an empty LnMaster when none is held, so this getter never returns Nothing.
    ''' The new instance is stored straight into the field rather than through SetFieldValue.
    ''' Assigning Nothing through the setter is accepted, and the next read replaces it with a fresh
    ''' instance.
    ''' </summary>
    Public Property LnMaster() As LnMaster
        Get
            If m_LnMaster Is Nothing Then m_LnMaster = New LnMaster
            Return m_LnMaster
        End Get
        Set(ByVal Value As LnMaster)
            ' Setters pass the property name to the inherited SetFieldValue. The last argument is
            ' False for most child objects in this class and True for most scalar values; a few
            ' collections, such as OnePagePolicePhones and Attachments, pass True.
            SetFieldValue(m_LnMaster, Value, "LnMaster", False)
        End Set
    End Property

    Public Property LnImage() As LnImage
        Get
            If m_LnImage Is Nothing Then m_LnImage = New LnImage
            Return m_LnImage
        End Get
        Set(ByVal Value As LnImage)
            SetFieldValue(m_LnImage, Value, "LnImage", False)
        End Set
    End Property

    Public Property ReportedBy() As ReportedBy
        Get
            If m_ReportedBy Is Nothing Then m_ReportedBy = New ReportedBy
            Return m_ReportedBy
        End Get
        Set(ByVal Value As ReportedBy)
            SetFieldValue(m_ReportedBy, Value, "ReportedBy", False)
        End Set
    End Property

    Public Property LnLossInfo() As LossInformation
        Get
            If m_LnLossInfo Is Nothing Then m_LnLossInfo = New LossInformation
            Return m_LnLossInfo
        End Get
        Set(ByVal Value As LossInformation)
            SetFieldValue(m_LnLossInfo, Value, "LnLossInfo", False)
        End Set
    End Property


    ''' <summary>
    ''' Each list getter creates an empty InsCollection on first read, so callers can Add without a
    ''' Nothing check. An empty list is not a default value, so it is still written. For example,
    ''' merely reading Vehicles on an object with no vehicles turns an omitted element into an
    ''' emitted empty list on the next write.
    ''' </summary>
    <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
    Protected m_Vehicles As InsCollection(Of LnVehicle)
    Public Property Vehicles() As InsCollection(Of LnVehicle)
        Get
            If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of LnVehicle)
            Return m_Vehicles
        End Get
        Set(ByVal Value As InsCollection(Of LnVehicle))
            SetFieldValue(m_Vehicles, Value, "Vehicles", False)
        End Set
    End Property

    <DataMember(Name:="Properties", EmitDefaultValue:=False)>
    Protected m_Properties As InsCollection(Of LnProperty)
    Public Property Properties() As InsCollection(Of LnProperty)
        Get
            If m_Properties Is Nothing Then m_Properties = New InsCollection(Of LnProperty)
            Return m_Properties
        End Get
        Set(ByVal Value As InsCollection(Of LnProperty))
            SetFieldValue(m_Properties, Value, "Properties", False)
        End Set
    End Property

    <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
    Protected m_Aircrafts As InsCollection(Of LnAircraft)
    Public Property Aircrafts() As InsCollection(Of LnAircraft)
        Get
            If m_Aircrafts Is Nothing Then m_Aircrafts = New InsCollection(Of LnAircraft)
            Return m_Aircrafts
        End Get
        Set(ByVal Value As InsCollection(Of LnAircraft))
            SetFieldValue(m_Aircrafts, Value, "Aircrafts", False)
        End Set
    End Property

    <DataMember(Name:="Airports", EmitDefaultValue:=False)>
    Protected m_Airports As InsCollection(Of LnAirport)
    Public Property Airports() As InsCollection(Of LnAirport)
        Get
            If m_Airports Is Nothing Then m_Airports = New InsCollection(Of LnAirport)
            Return m_Airports
        End Get
        Set(ByVal Value As InsCollection(Of LnAirport))
            SetFieldValue(m_Airports, Value, "Airports", False)
        End Set
    End Property

    <DataMember(Name:="Parties", EmitDefaultValue:=False)>
    Protected m_Parties As InsCollection(Of ThirdParty)
    Public Property Parties() As InsCollection(Of ThirdParty)
        Get
            If m_Parties Is Nothing Then m_Parties = New InsCollection(Of ThirdParty)
            Return m_Parties
        End Get
        Set(ByVal Value As InsCollection(Of ThirdParty))
            SetFieldValue(m_Parties, Value, "Parties", False)
        End Set
    End Property

    <DataMember(Name:="VehicleAppraisals", EmitDefaultValue:=False)>
    Protected m_VehicleAppraisals As InsCollection(Of LnVehicleAppraisal)
    Public Property VehicleAppraisals() As InsCollection(Of LnVehicleAppraisal)
        Get
            If m_VehicleAppraisals Is Nothing Then m_VehicleAppraisals = New InsCollection(Of LnVehicleAppraisal)
            Return m_VehicleAppraisals
        End Get
        Set(ByVal Value As InsCollection(Of LnVehicleAppraisal))
            SetFieldValue(m_VehicleAppraisals, Value, "VehicleAppraisals", False)
        End Set
    End Property

    <DataMember(Name:="PropertyAppraisals", EmitDefaultValue:=False)>
    Protected m_PropertyAppraisals As InsCollection(Of LnPropertyAppraisal)
    Public Property PropertyAppraisals() As InsCollection(Of LnPropertyAppraisal)
        Get
            If m_PropertyAppraisals Is Nothing Then m_PropertyAppraisals = New InsCollection(Of LnPropertyAppraisal)
            Return m_PropertyAppraisals
        End Get
        Set(ByVal Value As InsCollection(Of LnPropertyAppraisal))
            SetFieldValue(m_PropertyAppraisals, Value, "PropertyAppraisals", False)
        End Set
    End Property

    <DataMember(Name:="AircraftAppraisals", EmitDefaultValue:=False)>
    Protected m_AircraftAppraisals As InsCollection(Of LnAircraftAppraisal)
    Public Property AircraftAppraisals() As InsCollection(Of LnAircraftAppraisal)
        Get
            If m_AircraftAppraisals Is Nothing Then m_AircraftAppraisals = New InsCollection(Of LnAircraftAppraisal)
            Return m_AircraftAppraisals
        End Get
        Set(ByVal Value As InsCollection(Of LnAircraftAppraisal))
            SetFieldValue(m_AircraftAppraisals, Value, "AircraftAppraisals", False)
        End Set
    End Property

    <DataMember(Name:="AirportAppraisals", EmitDefaultValue:=False)>
    Protected m_AirportAppraisals As InsCollection(Of LnAirportAppraisal)
    Public Property AirportAppraisals() As InsCollection(Of LnAirportAppraisal)
        Get
            If m_AirportAppraisals Is Nothing Then m_AirportAppraisals = New InsCollection(Of LnAirportAppraisal)
            Return m_AirportAppraisals
        End Get
        Set(ByVal Value As InsCollection(Of LnAirportAppraisal))
            SetFieldValue(m_AirportAppraisals, Value, "AirportAppraisals", False)
        End Set
    End Property

    Public Property LossAddress() As Address
        Get
            ' This getter calls ResetIsChanged on the Address it creates before returning it. The
            ' other lazy getters in this class return their new instances without that step.
            If m_LossAddress Is Nothing Then
                m_LossAddress = New Address
                m_LossAddress.ResetIsChanged()
            End If
            Return m_LossAddress
        End Get
        Set(ByVal Value As Address)
            SetFieldValue(m_LossAddress, Value, "LossAddress", False)
        End Set
    End Property

    Public Property Personnel() As PersonnelData
        Get
            If m_Personnel Is Nothing Then m_Personnel = New PersonnelData
            Return m_Personnel
        End Get
        Set(ByVal Value As PersonnelData)
            SetFieldValue(m_Personnel, Value, "Personnel", False)
        End Set
    End Property

    Public Property Contact() As Contact
        Get
            If m_Contact Is Nothing Then m_Contact = New Contact
            Return m_Contact
        End Get
        Set(ByVal Value As Contact)
            SetFieldValue(m_Contact, Value, "Contact", False)
        End Set
    End Property

    <DataMember(Name:="Witnesses", EmitDefaultValue:=False)>
    Protected m_Witnesses As InsCollection(Of Witness)
    Public Property Witnesses() As InsCollection(Of Witness)
        Get
            If m_Witnesses Is Nothing Then m_Witnesses = New InsCollection(Of Witness)
            Return m_Witnesses
        End Get
        Set(ByVal Value As InsCollection(Of Witness))
            SetFieldValue(m_Witnesses, Value, "Witnesses", False)
        End Set
    End Property

    Public Property ClaimPoliceFire() As ClaimPoliceFire
        Get
            If m_ClaimPoliceFire Is Nothing Then m_ClaimPoliceFire = New ClaimPoliceFire
            Return m_ClaimPoliceFire
        End Get
        Set(ByVal Value As ClaimPoliceFire)
            SetFieldValue(m_ClaimPoliceFire, Value, "ClaimPoliceFire", False)
        End Set
    End Property

    Public Property ClaimControlId() As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
        End Set
    End Property

    Public Property ExternalClaimIdentifier() As String
        Get
            Return m_ExternalClaimIdentifier
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ExternalClaimIdentifier, Value, "ExternalClaimIdentifier", True)
        End Set
    End Property


    Public Property PolicyMessage() As String
        Get
            Return m_PolicyMessage
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_PolicyMessage, Value, "PolicyMessage", True)
        End Set
    End Property

    Public Property PolicyStatus() As String
        Get
            Return m_PolicyStatus
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_PolicyStatus, Value, "PolicyStatus", True)
        End Set
    End Property


    Public Property DCPolicyLocked() As Boolean
        Get
            Return m_DCPolicyLocked
        End Get
        Set(ByVal Value As Boolean)
            ' The value is stored directly, bypassing SetFieldValue, as are PolicyLockedReasonId,
            ' PolicyCharacteristics and LoadedTabs. Changes to these four therefore skip whatever
            ' SetFieldValue does for the other properties.
            m_DCPolicyLocked = Value
        End Set
    End Property

    Public Property PolicyLockedReasonId() As Integer
        Get
            Return m_PolicyLockedReasonId
        End Get
        Set(ByVal Value As Integer)
            m_PolicyLockedReasonId = Value
        End Set
    End Property

    Public Property PolicyCharacteristics() As String
        Get
            Return m_PolicyCharacteristics
        End Get
        Set(ByVal Value As String)
            m_PolicyCharacteristics = Value
        End Set
    End Property

    Public Property PolicyMessageColor() As Drawing.Color
        Get
            Return m_PolicyMessageColor
        End Get
        Set(ByVal Value As Drawing.Color)
            SetFieldValue(m_PolicyMessageColor, Value, "PolicyMessageColor", False)
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return m_CompanyName
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_CompanyName, Value, "CompanyName", True)
        End Set
    End Property

    Public Property AgencyName() As String
        Get
            Return m_AgencyName
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_AgencyName, Value, "AgencyName", True)

        End Set
    End Property

    Public Property AgencyProducerName() As String
        Get
            Return m_AgencyProducerName
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_AgencyProducerName, value, "AgencyProducerName", True)
        End Set
    End Property

    Public Property PolicyEffectiveDate() As InsDateTime
        Get
            Return m_PolicyEffectiveDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(m_PolicyEffectiveDate, Value, "PolicyEffectiveDate", True)
        End Set
    End Property

    Public Property PolicyExpirationDate() As InsDateTime
        Get
            Return m_PolicyExpirationDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(m_PolicyExpirationDate, Value, "PolicyExpirationDate", True)
        End Set
    End Property

    Public Property PolicyId() As Integer
        Get
            Return m_PolicyId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyId, Value, "PolicyId", True)
        End Set
    End Property

    Public Property PolicyImageNum() As Integer
        Get
            Return m_PolicyImageNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
        End Set
    End Property

    Public Property PolicyNumber() As String
        Get
            Return m_PolicyNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
        End Set
    End Property

    Public Property ExternalUnderwriter() As String
        Get
            Return m_ExternalUnderwriter
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ExternalUnderwriter, Value, "ExternalUnderwriter", True)
        End Set
    End Property

    Public Property ExternalSubmissionNum() As String
        Get
            Return m_ExternalSubmissionNum
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ExternalSubmissionNum, Value, "ExternalSubmissionNum", True)
        End Set
    End Property

    Public Property ExternalAccountType() As String
        Get
            Return m_ExternalAccountType
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ExternalAccountType, Value, "ExternalAccountType", True)
        End Set
    End Property

    Public Property ExternalCustomerAccountNumber() As String
        Get
            Return m_ExternalCustomerAccountNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_ExternalCustomerAccountNumber, Value, "ExternalCustomerAccountNumber", True)
        End Set
    End Property

    Public Property OnePage() As Boolean
        Get
            Return m_OnePage
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_OnePage, Value, "OnePage", True)
        End Set
    End Property

    <DataMember(Name:="OnePagePolicePhones", EmitDefaultValue:=False)>
    Protected m_OnePagePolicePhones As InsCollection(Of Objects.Phone)
    ''' <summary>
    ''' This list and OnePageFirePhones are created lazily like the lists above, but they are not
    ''' registered in Children, and their setters pass True to SetFieldValue.
    ''' </summary>
    Public Property OnePagePolicePhones() As InsCollection(Of Objects.Phone)
        Get
            If m_OnePagePolicePhones Is Nothing Then m_OnePagePolicePhones = New InsCollection(Of Objects.Phone)
            Return m_OnePagePolicePhones
        End Get
        Set(ByVal Value As InsCollection(Of Objects.Phone))
            SetFieldValue(m_OnePagePolicePhones, Value, "OnePagePolicePhones", True)
        End Set
    End Property

    <DataMember(Name:="OnePageFirePhones", EmitDefaultValue:=False)>
    Protected m_OnePageFirePhones As InsCollection(Of Objects.Phone)
    Public Property OnePageFirePhones() As InsCollection(Of Objects.Phone)
        Get
            If m_OnePageFirePhones Is Nothing Then m_OnePageFirePhones = New InsCollection(Of Objects.Phone)
            Return m_OnePageFirePhones
        End Get
        Set(ByVal Value As InsCollection(Of Objects.Phone))
            SetFieldValue(m_OnePageFirePhones, Value, "OnePageFirePhones", True)
        End Set
    End Property

    Public Property IsExternalPolicy() As Boolean
        Get
            Return m_IsExternalPolicy
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_IsExternalPolicy, Value, "IsExternalPolicy", True)
        End Set
    End Property

    Public Property CreateDiaryForAttachments() As Boolean
        Get
            Return m_CreateDiaryForAttachments
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_CreateDiaryForAttachments, Value, "CreateDiaryForAttachments", True)
        End Set
    End Property

    Public Property SubmitAttempt() As SaveAttempt
        Get
            Return m_SubmitAttempt
        End Get
        Set(ByVal Value As SaveAttempt)
            SetFieldValue(m_SubmitAttempt, Value, "SubmitAttempt", True)
        End Set
    End Property

    Public Property NewLossNotice() As Boolean
        Get
            Return m_NewLossNotice
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_NewLossNotice, value, "NewLossNotice", True)
        End Set
    End Property


    Public Property HasAttachments() As Boolean
        Get
            Return m_HasAttachments
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HasAttachments, value, "HasAttachments", True)
        End Set
    End Property

    <DataMember(Name:="Attachments", EmitDefaultValue:=False)>
    Protected m_Attachments As InsCollection(Of AttachListItem)
    ''' <summary>
    ''' This list is created lazily but is not among the registered children. HasAttachments is a
    ''' separate flag and is not derived from this list's count.
    ''' </summary>
    Public Property Attachments() As InsCollection(Of AttachListItem)
        Get
            If m_Attachments Is Nothing Then m_Attachments = New InsCollection(Of AttachListItem)
            Return m_Attachments
        End Get
        Set(ByVal Value As InsCollection(Of AttachListItem))
            SetFieldValue(m_Attachments, Value, "Attachments", True)
        End Set
    End Property

    <DataMember(Name:="TrackingTypeList", EmitDefaultValue:=False)>
    Protected m_TrackingTypeList As InsCollection(Of TrackingType)
    Public Property TrackingTypeList() As InsCollection(Of TrackingType)
        Get
            If m_TrackingTypeList Is Nothing Then m_TrackingTypeList = New InsCollection(Of TrackingType)
            Return m_TrackingTypeList
        End Get
        Set(ByVal Value As InsCollection(Of TrackingType))
            SetFieldValue(m_TrackingTypeList, Value, "TrackingTypeList", True)
        End Set
    End Property

    ''' <summary>
    ''' There is no lazy creation here: the getter returns Nothing until a value is set, so callers
    ''' must check before use. The same holds for Agency, WitnessList, CatastropheComboList,
    ''' Exposures and PolicyHolderEFTAccountList.
    ''' </summary>
    Public Property LOBTabs() As LOBTabs
        Get
            Return m_LOBTabs
        End Get
        Set(ByVal Value As LOBTabs)
            SetFieldValue(m_LOBTabs, Value, "LOBTabs", False)
        End Set
    End Property

    Public Property Agency() As ClaimEntity
        Get
            Return m_Agency
        End Get
        Set(ByVal Value As ClaimEntity)
            SetFieldValue(m_Agency, Value, "Agency", False)
        End Set
    End Property

    Public Property ReportedByClaimantNum() As Integer
        Get
            Return m_ReportedByClaimantNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_ReportedByClaimantNum, Value, "ReportedByClaimantNum", True)
        End Set
    End Property

    <DataMember(Name:="WitnessList", EmitDefaultValue:=False)>
    Protected m_WitnessList As InsCollection(Of WitnessList)
    ''' <summary>
    ''' This list is kept apart from Witnesses, which creates itself on read while this one does
    ''' not. The class does not synchronize the two.
    ''' </summary>
    Public Property WitnessList() As InsCollection(Of WitnessList)
        Get
            Return m_WitnessList
        End Get
        Set(ByVal Value As InsCollection(Of WitnessList))
            SetFieldValue(m_WitnessList, Value, "WitnessList", False)
        End Set
    End Property

    <DataMember(Name:="CatastropheComboList", EmitDefaultValue:=False)>
    Protected m_CatastropheComboList As InsCollection(Of ComboData2)
    Public Property CatastropheComboList() As InsCollection(Of ComboData2)
        Get
            Return m_CatastropheComboList
        End Get
        Set(ByVal Value As InsCollection(Of ComboData2))
            SetFieldValue(m_CatastropheComboList, Value, "CatastropheComboList", False)
        End Set
    End Property
    Public Property WitnessCount() As Integer
        Get
            Return m_WitnessCount
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_WitnessCount, Value, "WitnessCount", True)
        End Set
    End Property
    ''' <summary>
    ''' The getter returns, and the setter stores, the array reference itself. A caller that changes
    ''' the array's elements therefore changes this object's LoadedTabs.
    ''' </summary>
    Public Property LoadedTabs() As String()
        Get
            Return m_LoadedTabs
        End Get
        Set(ByVal Value As String())
            m_LoadedTabs = Value
        End Set
    End Property

    <DataMember(Name:="Exposures", EmitDefaultValue:=False)>
    Protected m_Exposures As InsCollection(Of ClaimExposure)
    Public Property Exposures() As InsCollection(Of ClaimExposure)
        Get
            Return m_Exposures
        End Get
        Set(ByVal Value As InsCollection(Of ClaimExposure))
            SetFieldValue(m_Exposures, Value, "Exposures", False)
        End Set
    End Property

    <DataMember(Name:="PolicyHolderEFTAccountList", EmitDefaultValue:=False)>
    Protected m_PolicyHolderEFTAccountList As InsCollection(Of EftAccountPolicyHolder)
    ''' <summary>
    '''PolicyHolderEFTAccountList
    ''' </summary>
    Public Property PolicyHolderEFTAccountList() As InsCollection(Of EftAccountPolicyHolder)
        Get
            Return m_PolicyHolderEFTAccountList
        End Get
        Set(ByVal value As InsCollection(Of EftAccountPolicyHolder))
            SetFieldValue(m_PolicyHolderEFTAccountList, value, "PolicyHolderEFTAccountList", True)
        End Set
    End Property

#End Region

#End Region

    ''' <summary>
    ''' The registry is built once per instance. It is given the base class's Children, then each
    ''' child is added under the same name as its DataMember, with a getter and a setter delegate.
    ''' The getter delegates call the public properties, so reading a child through the registry
    ''' triggers the same lazy creation. For example, "Vehicles" on a fresh object yields an empty
    ''' collection, not Nothing.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of LossNoticeData)(MyBase.Children)
                ' A new child property is reachable through the registry only if it gets its own
                ' Add call here. Exposures, Attachments and the one-page phone lists have no
                ' entry.
                m_Children.Add(Of LnMaster)("LnMaster", Function(x) x.LnMaster, Sub(x, y) x.LnMaster = y)
                m_Children.Add(Of LnImage)("LnImage", Function(x) x.LnImage, Sub(x, y) x.LnImage = y)
                m_Children.Add(Of ReportedBy)("ReportedBy", Function(x) x.ReportedBy, Sub(x, y) x.ReportedBy = y)
                m_Children.Add(Of LossInformation)("LnLossInfo", Function(x) x.LnLossInfo, Sub(x, y) x.LnLossInfo = y)
                m_Children.Add(Of InsCollection(Of LnVehicle))("Vehicles", Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
                m_Children.Add(Of InsCollection(Of LnProperty))("Properties", Function(x) x.Properties, Sub(x, y) x.Properties = y)
                m_Children.Add(Of InsCollection(Of LnAircraft))("Aircrafts", Function(x) x.Aircrafts, Sub(x, y) x.Aircrafts = y)
                m_Children.Add(Of InsCollection(Of LnAirport))("Airports", Function(x) x.Airports, Sub(x, y) x.Airports = y)
                m_Children.Add(Of InsCollection(Of ThirdParty))("Parties", Function(x) x.Parties, Sub(x, y) x.Parties = y)
                m_Children.Add(Of InsCollection(Of LnVehicleAppraisal))("VehicleAppraisals", Function(x) x.VehicleAppraisals, Sub(x, y) x.VehicleAppraisals = y)
                m_Children.Add(Of InsCollection(Of LnPropertyAppraisal))("PropertyAppraisals", Function(x) x.PropertyAppraisals, Sub(x, y) x.PropertyAppraisals = y)
                m_Children.Add(Of InsCollection(Of LnAircraftAppraisal))("AircraftAppraisals", Function(x) x.AircraftAppraisals, Sub(x, y) x.AircraftAppraisals = y)
                m_Children.Add(Of InsCollection(Of LnAirportAppraisal))("AirportAppraisals", Function(x) x.AirportAppraisals, Sub(x, y) x.AirportAppraisals = y)
                m_Children.Add(Of Address)("LossAddress", Function(x) x.LossAddress, Sub(x, y) x.LossAddress = y)
                m_Children.Add(Of PersonnelData)("Personnel", Function(x) x.Personnel, Sub(x, y) x.Personnel = y)
                m_Children.Add(Of Contact)("Contact", Function(x) x.Contact, Sub(x, y) x.Contact = y)
                m_Children.Add(Of InsCollection(Of Witness))("Witnesses", Function(x) x.Witnesses, Sub(x, y) x.Witnesses = y)
                m_Children.Add(Of ClaimPoliceFire)("ClaimPoliceFire", Function(x) x.ClaimPoliceFire, Sub(x, y) x.ClaimPoliceFire = y)
                m_Children.Add(Of InsCollection(Of TrackingType))("TrackingTypeList", Function(x) x.TrackingTypeList, Sub(x, y) x.TrackingTypeList = y)
                m_Children.Add(Of LOBTabs)("LOBTabs", Function(x) x.LOBTabs, Sub(x, y) x.LOBTabs = y)
                m_Children.Add(Of ClaimEntity)("Agency", Function(x) x.Agency, Sub(x, y) x.Agency = y)
                m_Children.Add(Of InsCollection(Of WitnessList))("WitnessList", Function(x) x.WitnessList, Sub(x, y) x.WitnessList = y)
                m_Children.Add(Of InsCollection(Of ComboData2))("CatastropheComboList", Function(x) x.CatastropheComboList, Sub(x, y) x.CatastropheComboList = y)
                m_Children.Add(Of InsCollection(Of EftAccountPolicyHolder))("PolicyHolderEFTAccountList", Function(x) x.PolicyHolderEFTAccountList, Sub(x, y) x.PolicyHolderEFTAccountList = y)
            End If
            Return m_Children
        End Get

    End Property

#Region " Datatype serialization "

    ''' <summary>
    ''' This runs just before the object is written. Whitespace-only values count as blank: a
    ''' PolicyMessage of three spaces becomes Nothing, and because of EmitDefaultValue:=False the
    ''' element is left out rather than written as spaces. The live object is changed, and
    ''' OnSerializedMethod later puts String.Empty back, so after a write the caller sees "" where
    ''' it had the spaces.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As Runtime.Serialization.StreamingContext)
        'Maximo doesn't like when a string is empty for PolicyMessage
        If String.IsNullOrWhiteSpace(m_PolicyMessage) Then m_PolicyMessage = Nothing
        If String.IsNullOrWhiteSpace(m_PolicyStatus) Then m_PolicyStatus = Nothing

        'Maximo doesn't like when a string is empty for the properties below
        If String.IsNullOrWhiteSpace(m_CompanyName) Then
            m_CompanyName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_AgencyName) Then
            m_AgencyName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_AgencyProducerName) Then
            m_AgencyProducerName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PolicyNumber) Then
            m_PolicyNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ExternalUnderwriter) Then
            m_ExternalUnderwriter = Nothing
        End If
        'Maximo doesn't like when a string is empty
        If String.IsNullOrWhiteSpace(m_ExternalSubmissionNum) Then
            m_ExternalSubmissionNum = Nothing
        End If
        'Maximo doesn't like when a string is empty
        If String.IsNullOrWhiteSpace(m_ExternalAccountType) Then
            m_ExternalAccountType = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_ExternalCustomerAccountNumber) Then
            m_ExternalCustomerAccountNumber = Nothing
        End If

        ' An empty LoadedTabs array would otherwise be written as an empty element; turning it
        ' into Nothing drops it from the output. A Nothing array is left alone, and a non-empty
        ' array is written as it is.
        If m_LoadedTabs IsNot Nothing Then
            If m_LoadedTabs.Count = 0 Then
                m_LoadedTabs = Nothing
            End If
        End If
        ' Each date is changed in place on the field. An empty effective or expiration date is
        ' switched to its nothing state before writing, and the two later callbacks switch a
        ' nothing date back to empty.
        If m_PolicyEffectiveDate.IsEmpty Then
            m_PolicyEffectiveDate.SetToNothing()
        End If
        If m_PolicyExpirationDate.IsEmpty Then
            m_PolicyExpirationDate.SetToNothing()
        End If
    End Sub

    ''' <summary>
    ''' This runs after writing and undoes OnSerializingMethod. Each string that may have been set
    ''' to Nothing goes back to String.Empty, LoadedTabs goes back to an empty array, and
    ''' nothing-state dates go back to empty. Any field added to OnSerializingMethod needs the same
    ''' handling here, or it stays Nothing after every write.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        If m_PolicyMessage Is Nothing Then
            m_PolicyMessage = String.Empty
        End If
        If m_PolicyStatus Is Nothing Then
            m_PolicyStatus = String.Empty
        End If
        ' Strings that were already Nothing before the write also come out as String.Empty. A
        ' write can therefore turn a Nothing CompanyName into "" on the object being serialized.
        If m_CompanyName Is Nothing Then
            m_CompanyName = String.Empty
        End If
        If m_AgencyName Is Nothing Then
            m_AgencyName = String.Empty
        End If
        If m_AgencyProducerName Is Nothing Then
            m_AgencyProducerName = String.Empty
        End If
        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If
        If m_ExternalUnderwriter Is Nothing Then
            m_ExternalUnderwriter = String.Empty
        End If
        If m_ExternalSubmissionNum Is Nothing Then
            m_ExternalSubmissionNum = String.Empty
        End If
        If m_ExternalAccountType Is Nothing Then
            m_ExternalAccountType = String.Empty
        End If

        If m_ExternalCustomerAccountNumber Is Nothing Then
            m_ExternalCustomerAccountNumber = String.Empty
        End If

        ' A LoadedTabs that was Nothing before the write also ends up as an empty array here, not
        ' only one that OnSerializingMethod had cleared.
        If m_LoadedTabs Is Nothing Then
            m_LoadedTabs = New String() {}
        End If

        If m_PolicyEffectiveDate.IsNothing Then
            m_PolicyEffectiveDate.SetToEmpty()
        End If
        If m_PolicyExpirationDate.IsNothing Then
            m_PolicyExpirationDate.SetToEmpty()
        End If
    End Sub

    ''' <summary>
    ''' This runs after reading, when omitted elements have left their string fields Nothing. It
    ''' applies the same defaults as OnSerializedMethod, so after deserialization these strings and
    ''' LoadedTabs are never Nothing. ExternalClaimIdentifier and PolicyCharacteristics are not in
    ''' this list and can still be Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As Runtime.Serialization.StreamingContext)
        If m_PolicyMessage Is Nothing Then
            m_PolicyMessage = String.Empty
        End If
        If m_PolicyStatus Is Nothing Then
            m_PolicyStatus = String.Empty
        End If
        If m_CompanyName Is Nothing Then
            m_CompanyName = String.Empty
        End If
        If m_AgencyName Is Nothing Then
            m_AgencyName = String.Empty
        End If
        If m_AgencyProducerName Is Nothing Then
            m_AgencyProducerName = String.Empty
        End If
        If m_PolicyNumber Is Nothing Then
            m_PolicyNumber = String.Empty
        End If
        If m_ExternalUnderwriter Is Nothing Then
            m_ExternalUnderwriter = String.Empty
        End If
        If m_ExternalSubmissionNum Is Nothing Then
            m_ExternalSubmissionNum = String.Empty
        End If
        If m_ExternalAccountType Is Nothing Then
            m_ExternalAccountType = String.Empty
        End If

        If m_ExternalCustomerAccountNumber Is Nothing Then
            m_ExternalCustomerAccountNumber = String.Empty
        End If

        ' An omitted LoadedTabs element comes back as an empty array, whether the writer held an
        ' empty array or Nothing. After a round trip the two cases cannot be told apart.
        If m_LoadedTabs Is Nothing Then
            m_LoadedTabs = New String() {}
        End If

        ' Dates read back in the nothing state are switched to the empty state, the same way
        ' OnSerializedMethod restores them on the writing side.
        If m_PolicyEffectiveDate.IsNothing Then
            m_PolicyEffectiveDate.SetToEmpty()
        End If
        If m_PolicyExpirationDate.IsNothing Then
            m_PolicyExpirationDate.SetToEmpty()
        End If
    End Sub

#End Region
End Class
End Namespace
