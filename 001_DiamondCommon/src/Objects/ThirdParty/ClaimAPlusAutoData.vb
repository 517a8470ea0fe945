' Holds one claim record's auto loss data for data-contract exchange: a flat set of ids, codes,
' dates and text, plus child objects reached through lazy properties and the Children map. Most
' setters pass the field by reference to the inherited SetFieldValue, while the three InsDateTime
' setters assign directly. Three serialization callbacks keep twelve string fields non-null in
' memory but absent from the output when blank. Blanks become Nothing just before writing so
' EmitDefaultValue drops them, and Nothing becomes String.Empty again after writing and after
' reading. Child getters create objects on first read, so reading them changes what gets
' serialized.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.ThirdParty

#End Region

Namespace Objects.ThirdParty


#Region " ClaimAPlus Class "

<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(Policyholders))>
Partial Public Class ClaimAPlusAutoData
    Inherits InsObject

#Region " Class Level Variables "
    ''' <summary>
    ''' Each member marked EmitDefaultValue:=False is left out of the output while it holds its
    ''' type's default. An Integer id of 0, a Decimal of 0, Date.MinValue or a Nothing reference is
    ''' simply absent rather than written.
    ''' </summary>
    <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
    Protected m_ClaimControlId As Integer
    <DataMember(Name:="LossLocation", EmitDefaultValue:=False)> _
    Protected m_LossLocation As Address
    <DataMember(Name:="APlusCoverageId", EmitDefaultValue:=False)> _
    Protected m_APlusCoverageId As Integer
    <DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
    Protected m_AddressId As Integer
    ''' <summary>
    ''' Members with a DataField attribute carry a second key besides the DataMember name, such as
    ''' am_best_number here. ClaimControlId, LossLocation, APlusCoverageId, AddressId,
    ''' ClaimAPlusOperatorId, CoverageDescription, FeatureStatus, NameId, Relation, RelationshipId
    ''' and VersionId carry only the DataMember name.
    ''' </summary>
    <DataField("am_best_number"), DataMember(Name:="AmBestNumber", EmitDefaultValue:=False)> _
    Protected m_AmBestNumber As String = String.Empty
    <DataField("clue_source"), DataMember(Name:="SourceID", EmitDefaultValue:=False)> _
    Protected m_SourceID As String
    <DataField("reported_date"), DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
    Protected m_ReportedDate As InsDateTime
    <DataField("first_eff_date"), DataMember(Name:="PolicyInceptionDate", EmitDefaultValue:=False)> _
    Protected m_PolicyInceptionDate As InsDateTime
    <DataField("exp_date"), DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)> _
    Protected m_PolicyExpirationDate As InsDateTime
    <DataField("company_name"), DataMember(Name:="CustomerName", EmitDefaultValue:=False)> _
    Protected m_CustomerName As String
    <DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
    Protected m_ClaimantNum As Integer
    <DataField("claimcluedisp_id"), DataMember(Name:="ClaimAPlusDispositionId", EmitDefaultValue:=False)> _
    Protected m_ClaimAPlusDispositionId As Integer
    <DataField("claimcluefault_id"), DataMember(Name:="ClaimAPlusFaultId", EmitDefaultValue:=False)> _
    Protected m_ClaimAPlusFaultId As Integer
    <DataMember(Name:="ClaimAPlusOperatorId", EmitDefaultValue:=False)> _
    Protected m_ClaimAPlusOperatorId As Integer
    ''' <summary>
    ''' Unlike the InsDateTime members above, this is a plain Date. An unset value is Date.MinValue,
    ''' its default, so it is omitted from the output.
    ''' </summary>
    <DataField("clue_date"), DataMember(Name:="APlusDate", EmitDefaultValue:=False)> _
    Protected m_APlusDate As Date
    <DataField("cluecode"), DataMember(Name:="APlusCode", EmitDefaultValue:=False)> _
    Protected m_APlusCode As String = String.Empty
    <DataField("cluedisp"), DataMember(Name:="APlusDisposition", EmitDefaultValue:=False)> _
    Protected m_APlusDisposition As String = String.Empty
    <DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)> _
    Protected m_CoverageDescription As String = String.Empty
    <DataField("coveragecode"), DataMember(Name:="CoverageCode", EmitDefaultValue:=False)> _
    Protected m_CoverageCode As String = String.Empty
    <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
    Protected m_CoverageCodeId As Integer
    <DataField("current_policy"), DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> _
    Protected m_CurrentPolicy As String = String.Empty
    <DataMember(Name:="FeatureStatus", EmitDefaultValue:=False)> _
    Protected m_FeatureStatus As String = String.Empty
    <DataField("claimexposure_id"), DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)> _
    Protected m_ClaimExposureId As Integer
    <DataField("in_subro"), DataMember(Name:="InSubro", EmitDefaultValue:=False)> _
    Protected m_InSubro As Integer
    <DataMember(Name:="NameId", EmitDefaultValue:=False)> _
    Protected m_NameId As Integer
    <DataMember(Name:="Relation", EmitDefaultValue:=False)> _
    Protected m_Relation As String = String.Empty
    <DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> _
    Protected m_RelationshipId As Integer
    <DataField("subexposure_dscr"), DataMember(Name:="SubExposureDescription", EmitDefaultValue:=False)> _
    Protected m_SubExposureDescription As String = String.Empty
    ''' <summary>
    ''' These four type-code strings start as String.Empty but appear in none of the serialization
    ''' callbacks below. An empty value is therefore written as an empty string, and a member
    ''' missing from the input stays Nothing after reading.
    ''' </summary>
    <DataField("apluslosstype_code"), DataMember(Name:="APlusLossTypeCode", EmitDefaultValue:=False)> _
    Protected m_APlusLossTypeCode As String = String.Empty
    <DataField("apluscategorytype_code"), DataMember(Name:="APlusCoverageTypeCode", EmitDefaultValue:=False)> _
    Protected m_APlusCoverageTypeCode As String = String.Empty
    <DataField("aplusfaulttype_code"), DataMember(Name:="APlusFaultTypeCode", EmitDefaultValue:=False)> _
    Protected m_APlusFaultTypeCode As String = String.Empty
    <DataField("aplusvehicledispositiontype_code"), DataMember(Name:="APlusVehicleDispositionTypeCode", EmitDefaultValue:=False)> _
    Protected m_APlusVehicleDispositionTypeCode As String = String.Empty
    <DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
    Protected m_VersionId As Integer
    <DataField("ccr1_yesno_id"), DataMember(Name:="CCR1Indicator", EmitDefaultValue:=False)> _
    Protected m_CCR1Indicator As Integer
    <DataField("ccr2_yesno_id"), DataMember(Name:="CCR2Indicator", EmitDefaultValue:=False)> _
    Protected m_CCR2Indicator As Integer
    <DataField("claimliabilitydecision_percentage"), DataMember(Name:="LiabilityPercentage", EmitDefaultValue:=False)> _
    Protected m_LiabilityPercentage As Decimal
    <DataField("claimfeatureclosereason_id"), DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)> _
    Protected m_ClaimFeatureCloseReasonId As Integer
    ''' <summary>
    ''' ClaimStatus is the only member written even at its default. It starts at -1, so a record
    ''' that never set it goes out as -1, and a status of 0, which the other members would drop,
    ''' still appears. The data contract serializer runs no field initializers when reading, so a
    ''' stream lacking this member would leave 0, not -1.
    ''' </summary>
    <DataField("claimstatus"), DataMember(Name:="ClaimStatus", EmitDefaultValue:=True)> _
    Protected m_ClaimStatus As Integer = -1
    <DataField("policy_type"), DataMember(Name:="APlusPolicyType", EmitDefaultValue:=False)> _
    Protected m_APlusPolicyType As String
    ''' <summary>
    ''' The three single child objects below are written whole whenever the field is not Nothing;
    ''' their getters further down create them on demand.
    ''' </summary>
    <DataMember(Name:="ClaimControl", EmitDefaultValue:=False)> _
    Protected m_ClaimControl As ClaimControl
    <DataMember(Name:="ClaimTransaction", EmitDefaultValue:=False)> _
    Protected m_ClaimTransaction As ClaimTransaction
    <DataMember(Name:="VehicleOperator", EmitDefaultValue:=False)> _
    Protected m_VehicleOperator As VehicleOperator
#End Region

#Region " OnSerialize "

    ''' <summary>
    ''' Runs just before the object is written. An empty string is not the default for String, so it
    ''' would otherwise be emitted; setting whitespace-only values to Nothing lets
    ''' EmitDefaultValue:=False skip them. For example, a CustomerName of "  " is cleared here and
    ''' leaves no CustomerName member in the output. Any string field added to this list needs the
    ''' same line in both methods below.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_AmBestNumber) Then m_AmBestNumber = Nothing
        If String.IsNullOrWhiteSpace(m_SourceID) Then m_SourceID = Nothing
        If String.IsNullOrWhiteSpace(m_CustomerName) Then m_CustomerName = Nothing
        If String.IsNullOrWhiteSpace(m_APlusCode) Then m_APlusCode = Nothing
        If String.IsNullOrWhiteSpace(m_APlusDisposition) Then m_APlusDisposition = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageDescription) Then m_CoverageDescription = Nothing
        If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
        If String.IsNullOrWhiteSpace(m_CurrentPolicy) Then m_CurrentPolicy = Nothing
        If String.IsNullOrWhiteSpace(m_FeatureStatus) Then m_FeatureStatus = Nothing
        If String.IsNullOrWhiteSpace(m_Relation) Then m_Relation = Nothing
        If String.IsNullOrWhiteSpace(m_SubExposureDescription) Then m_SubExposureDescription = Nothing
        If String.IsNullOrWhiteSpace(m_APlusPolicyType) Then m_APlusPolicyType = Nothing
    End Sub

    ''' <summary>
    ''' Runs right after writing and puts String.Empty back wherever the method above left Nothing,
    ''' so callers keep seeing non-null strings. Whitespace is not restored, so a value of "   "
    ''' comes back as String.Empty and serializing alters the live object.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
        If m_SourceID Is Nothing Then m_SourceID = String.Empty
        If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
        If m_APlusCode Is Nothing Then m_APlusCode = String.Empty
        If m_APlusDisposition Is Nothing Then m_APlusDisposition = String.Empty
        If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
        If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
        If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
        If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
        If m_Relation Is Nothing Then m_Relation = String.Empty
        If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
        If m_APlusPolicyType Is Nothing Then m_APlusPolicyType = String.Empty
    End Sub

    ''' <summary>
    ''' Runs after reading. The serializer skips constructors and field initializers, and omitted
    ''' members are never assigned. Without these lines every blank string the writer dropped would
    ''' arrive as Nothing rather than String.Empty.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_AmBestNumber Is Nothing Then m_AmBestNumber = String.Empty
        If m_SourceID Is Nothing Then m_SourceID = String.Empty
        If m_CustomerName Is Nothing Then m_CustomerName = String.Empty
        If m_APlusCode Is Nothing Then m_APlusCode = String.Empty
        If m_APlusDisposition Is Nothing Then m_APlusDisposition = String.Empty
        If m_CoverageDescription Is Nothing Then m_CoverageDescription = String.Empty
        If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
        If m_CurrentPolicy Is Nothing Then m_CurrentPolicy = String.Empty
        If m_FeatureStatus Is Nothing Then m_FeatureStatus = String.Empty
        If m_Relation Is Nothing Then m_Relation = String.Empty
        If m_SubExposureDescription Is Nothing Then m_SubExposureDescription = String.Empty
        If m_APlusPolicyType Is Nothing Then m_APlusPolicyType = String.Empty
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' From here on, setters pass the field by reference to the inherited SetFieldValue together
    ''' with the property name instead of assigning it. Every scalar property passes True as the
    ''' last argument, while the child-object setters further down pass False.
    ''' </summary>
    Public Property ClaimControlId() As Integer
        Get
            Return m_ClaimControlId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
        End Set
    End Property

    ''' <summary>
    ''' LossLocation has no lazy creation and is not registered in Children, so its getter can
    ''' return Nothing.
    ''' </summary>
    Public Property LossLocation() As Address
        Get
            Return m_LossLocation
        End Get
        Set(ByVal Value As Address)
            SetFieldValue(Of Address)(m_LossLocation, Value, "LossLocation", True)
        End Set
    End Property

    Public Property APlusCoverageId() As Integer
        Get
            Return m_APlusCoverageId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_APlusCoverageId, Value, "APlusCoverageId", True)
        End Set
    End Property

    Public Property AddressId() As Integer
        Get
            Return m_AddressId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AddressId, Value, "AddressId", True)
        End Set
    End Property

    Public Property AmBestNumber() As String
        Get
            Return m_AmBestNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_AmBestNumber, Value, "AmBestNumber", True)
        End Set
    End Property

    Public Property SourceID() As String
        Get
            Return m_SourceID
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SourceID, Value, "SourceID", True)
        End Set
    End Property

    ''' <summary>
    ''' ReportedDate and the two policy dates below assign the field directly and skip
    ''' SetFieldValue. Whatever that method does with a change is therefore not done for these three
    ''' properties.
    ''' </summary>
    Public Property ReportedDate() As InsDateTime
        Get
            Return m_ReportedDate
        End Get
        Set(ByVal Value As InsDateTime)
            m_ReportedDate = Value
        End Set
    End Property

    Public Property PolicyInceptionDate() As InsDateTime
        Get
            Return m_PolicyInceptionDate
        End Get
        Set(ByVal Value As InsDateTime)
            m_PolicyInceptionDate = Value
        End Set
    End Property

    Public Property PolicyExpirationDate() As InsDateTime
        Get
            Return m_PolicyExpirationDate
        End Get
        Set(ByVal Value As InsDateTime)
            m_PolicyExpirationDate = Value
        End Set
    End Property

    Public Property CustomerName() As String
        Get
            Return m_CustomerName
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CustomerName, Value, "CustomerName", True)
        End Set
    End Property

    Public Property ClaimantNum() As Integer
        Get
            Return m_ClaimantNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimantNum, Value, "ClaimantNum", True)
        End Set
    End Property

    Public Property ClaimAPlusDispositionId() As Integer
        Get
            Return m_ClaimAPlusDispositionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAPlusDispositionId, Value, "ClaimAPlusDispositionId", True)
        End Set
    End Property

    Public Property ClaimAPlusFaultId() As Integer
        Get
            Return m_ClaimAPlusFaultId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAPlusFaultId, Value, "ClaimAPlusFaultId", True)
        End Set
    End Property

    Public Property ClaimAPlusOperatorId() As Integer
        Get
            Return m_ClaimAPlusOperatorId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimAPlusOperatorId, Value, "ClaimAPlusOperatorId", True)
        End Set
    End Property

    ''' <summary>
    ''' A Date is a value type, so the getter never returns Nothing; an unset value reads as
    ''' Date.MinValue.
    ''' </summary>
    Public Property APlusDate() As Date
        Get
            Return m_APlusDate
        End Get
        Set(ByVal Value As Date)
            SetFieldValue(Of Date)(m_APlusDate, Value, "APlusDate", True)
        End Set
    End Property

    Public Property APlusCode() As String
        Get
            Return m_APlusCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusCode, Value, "APlusCode", True)
        End Set
    End Property

    Public Property APlusDisposition() As String
        Get
            Return m_APlusDisposition
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusDisposition, Value, "APlusDisposition", True)
        End Set
    End Property

    Public Property CoverageDescription() As String
        Get
            Return m_CoverageDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CoverageDescription, Value, "CoverageDescription", True)
        End Set
    End Property

    Public Property CoverageCode() As String
        Get
            Return m_CoverageCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CoverageCode, Value, "CoverageCode", True)
        End Set
    End Property

    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CoverageCodeId, Value, "CoverageCodeId", True)
        End Set
    End Property

    Public Property CurrentPolicy() As String
        Get
            Return m_CurrentPolicy
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_CurrentPolicy, Value, "CurrentPolicy", True)
        End Set
    End Property

    Public Property FeatureStatus() As String
        Get
            Return m_FeatureStatus
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_FeatureStatus, Value, "FeatureStatus", True)
        End Set
    End Property

    Public Property ClaimExposureId() As Integer
        Get
            Return m_ClaimExposureId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimExposureId, Value, "ClaimExposureId", True)
        End Set
    End Property

    Public Property InSubro() As Integer
        Get
            Return m_InSubro
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_InSubro, Value, "InSubro", True)
        End Set
    End Property

    Public Property NameId() As Integer
        Get
            Return m_NameId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NameId, Value, "NameId", True)
        End Set
    End Property

    Public Property Relation() As String
        Get
            Return m_Relation
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Relation, Value, "Relation", True)
        End Set
    End Property

    Public Property RelationshipId() As Integer
        Get
            Return m_RelationshipId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_RelationshipId, Value, "RelationshipId", True)
        End Set
    End Property

    Public Property SubExposureDescription() As String
        Get
            Return m_SubExposureDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SubExposureDescription, Value, "SubExposureDescription", True)
        End Set
    End Property

    Public Property APlusLossTypeCode() As String
        Get
            Return m_APlusLossTypeCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusLossTypeCode, Value, "APlusLossTypeCode", True)
        End Set
    End Property

    Public Property APlusCoverageTypeCode() As String
        Get
            Return m_APlusCoverageTypeCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusCoverageTypeCode, Value, "APlusCoverageTypeCode", True)
        End Set
    End Property

    Public Property APlusFaultTypeCode() As String
        Get
            Return m_APlusFaultTypeCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusFaultTypeCode, Value, "APlusFaultTypeCode", True)
        End Set
    End Property

    Public Property APlusVehicleDispositionTypeCode() As String
        Get
            Return m_APlusVehicleDispositionTypeCode
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusVehicleDispositionTypeCode, Value, "APlusVehicleDispositionTypeCode", True)
        End Set
    End Property

    Public Property VersionId() As Integer
        Get
            Return m_VersionId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_VersionId, Value, "VersionId", True)
        End Set
    End Property

    Public Property CCR1Indicator() As Integer
        Get
            Return m_CCR1Indicator
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CCR1Indicator, Value, "CCR1Indicator", True)
        End Set
    End Property

    Public Property CCR2Indicator() As Integer
        Get
            Return m_CCR2Indicator
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CCR2Indicator, Value, "CCR2Indicator", True)
        End Set
    End Property

    ''' <summary>
    ''' A liability percentage of 0 is the Decimal default, so it is omitted from the output like
    ''' the zero ids.
    ''' </summary>
    Public Property LiabilityPercentage() As Decimal
        Get
            Return m_LiabilityPercentage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_LiabilityPercentage, Value, "LiabilityPercentage", True)
        End Set
    End Property

    Public Property ClaimFeatureCloseReasonId() As Integer
        Get
            Return m_ClaimFeatureCloseReasonId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ClaimFeatureCloseReasonId, Value, "ClaimFeatureCloseReasonId", True)
        End Set
    End Property

    ''' <summary>
    ''' Reads -1 until something assigns a status, because the field initializer sets it on
    ''' construction.
    ''' </summary>
    Public Property ClaimStatus As Integer
        Get
            Return m_ClaimStatus
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ClaimStatus, value, "ClaimStatus", True)
        End Set
    End Property

    Public Property APlusPolicyType() As String
        Get
            Return m_APlusPolicyType
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_APlusPolicyType, Value, "APlusPolicyType", True)
        End Set
    End Property

    ''' <summary>
    ''' This collection field sits among the properties but is still a data member written under
    ''' FeatureCloseReasons. It is not one of the entries registered in Children.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="FeatureCloseReasons", EmitDefaultValue:=False)>
    Protected m_FeatureCloseReasons As InsCollection(Of FeatureCloseReasons)
    Public Property FeatureCloseReasons() As InsCollection(Of FeatureCloseReasons)
        Get
            ' The getter never returns Nothing: the first read creates an empty collection. Unlike
            ' the single child objects, it has no ResetIsChanged call.
            If m_FeatureCloseReasons Is Nothing Then
                m_FeatureCloseReasons = New InsCollection(Of FeatureCloseReasons)()
            End If
            Return m_FeatureCloseReasons
        End Get
        Set(ByVal value As InsCollection(Of FeatureCloseReasons))
            SetFieldValue(Of InsCollection(Of FeatureCloseReasons))(m_FeatureCloseReasons, value, "ClaimFeatureCloseReasons", True)
        End Set
    End Property

    Public Property ClaimControl() As ClaimControl
        Get
            ' The first read creates an empty ClaimControl and resets its change state, so the
            ' placeholder does not look edited. The field is then no longer Nothing and
            ' EmitDefaultValue stops dropping it, so merely reading this property before
            ' serializing adds a ClaimControl member to the output.
            If (m_ClaimControl Is Nothing) Then
                m_ClaimControl = New ClaimControl()
                m_ClaimControl.ResetIsChanged()
            End If
            Return m_ClaimControl
        End Get
        Set(ByVal Value As ClaimControl)
            ' Child-object setters pass False where the scalar setters above pass True.
            SetFieldValue(Of ClaimControl)(m_ClaimControl, Value, "ClaimControl", False)
        End Set
    End Property

    Public Property ClaimTransaction() As ClaimTransaction
        Get
            ' Same lazy create-and-reset pattern as ClaimControl, with the same effect on
            ' serialized output once read.
            If (m_ClaimTransaction Is Nothing) Then
                m_ClaimTransaction = New ClaimTransaction()
                m_ClaimTransaction.ResetIsChanged()
            End If
            Return m_ClaimTransaction
        End Get
        Set(ByVal Value As ClaimTransaction)
            SetFieldValue(Of ClaimTransaction)(m_ClaimTransaction, Value, "ClaimTransaction", False)
        End Set
    End Property

    ''' <summary>
    ''' Written under Policyholders; the KnownType attribute on the class also names Policyholders.
    ''' </summary>
    <System.Runtime.Serialization.DataMember(Name:="Policyholders", EmitDefaultValue:=False)>
    Protected m_Policyholders As InsCollection(Of Policyholders)
    Public Property Policyholders() As InsCollection(Of Policyholders)
        Get
            ' Created empty on first read, without a ResetIsChanged call, so reading alone makes
            ' the collection appear in serialized output.
            If m_Policyholders Is Nothing Then
                m_Policyholders = New InsCollection(Of Policyholders)()
            End If
            Return m_Policyholders
        End Get
        Set(ByVal value As InsCollection(Of Policyholders))
            SetFieldValue(Of InsCollection(Of Policyholders))(m_Policyholders, value, "Policyholders", False)
        End Set
    End Property

    Public Property VehicleOperator() As VehicleOperator
        Get
            ' Same lazy create-and-reset pattern as ClaimControl.
            If (m_VehicleOperator Is Nothing) Then
                m_VehicleOperator = New VehicleOperator()
                m_VehicleOperator.ResetIsChanged()
            End If
            Return m_VehicleOperator
        End Get
        Set(ByVal Value As VehicleOperator)
            SetFieldValue(Of VehicleOperator)(m_VehicleOperator, Value, "VehicleOperator", False)
        End Set
    End Property

    ''' <summary>
    ''' Cached accessor map. It is marked NonSerialized and is not a data member, so it is never
    ''' written. After deserialization it starts as Nothing and is rebuilt on the next read of
    ''' Children.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of ClaimAPlusAutoData)
    Public Overrides ReadOnly Property Children() As Children

        Get
            If m_Children Is Nothing Then
                ' Built only on the first read, starting from MyBase.Children so the base class's
                ' entries sit alongside the four added here.
                m_Children = New Children(Of ClaimAPlusAutoData)(MyBase.Children)

                ' Each entry pairs a name with a getter and a setter lambda over the properties,
                ' not the fields. Walking the map therefore triggers lazy creation, and reading
                ' all four leaves none of them Nothing. Their names match the property names and
                ' the DataMember names.
                m_Children.Add("ClaimControl", Function(x) x.ClaimControl, Sub(x, y) x.ClaimControl = y)
                m_Children.Add("ClaimTransaction", Function(x) x.ClaimTransaction, Sub(x, y) x.ClaimTransaction = y)
                m_Children.Add("Policyholders", Function(x) x.Policyholders, Sub(x, y) x.Policyholders = y)
                m_Children.Add("VehicleOperator", Function(x) x.VehicleOperator, Sub(x, y) x.VehicleOperator = y)
            End If
            ' Later reads return this same instance, so the four entries are added once per
            ' object.
            Return m_Children
        End Get

    End Property

#End Region

End Class

#End Region

End Namespace
