' Holds one vehicle record imported from a third-party transmission: identification, descriptive
' text, coverage limit ids and a status. Each value sits behind a property whose setter goes
' through the inherited SetFieldValue. Most fields carry both a column mapping and a data contract
' member; Selected and ReceivedDate are contract-only. The serialization callbacks switch blank
' strings and an empty ReceivedDate to Nothing before writing, so EmitDefaultValue:=False omits
' them. They switch them back to String.Empty or the empty date after writing and after reading.
' Entity is the one string member these callbacks never touch.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()>
    <DataContract([Namespace]:="http://www.policyhost.example/common/objects/1.0")>
    <DataTable("Connection_Company", "SAQImportedVehicle", "", "policy_id", "policyimage_num", "choicepointtransmission_num", "saqimportedvehicle_num")>
    Public Class SAQImportedVehicle
        Inherits InsPolicyObject
        ''' <summary>
        ''' Initializes a new instance of the <see cref="SAQImportedVehicle"/> class.
        ''' </summary>
        Public Sub New()
            MyBase.New()

            ' The constructor sets nine of the descriptive strings to String.Empty. QuotebackGuid,
            ' Make, Model, Vin, Remarks, SalvagedBranded and Entity hold Nothing on a new
            ' instance. Of those, only Entity is never replaced by String.Empty in the callbacks.
            m_VehicleIndicator = String.Empty
            m_PriceVariance = String.Empty
            m_BasePrice = String.Empty
            m_CubicInchDisplacement = String.Empty
            m_BodyStyle = String.Empty
            m_Restraints = String.Empty
            m_Security = String.Empty
            m_AntiLockBrakeSystem = String.Empty
            m_ReportedCoverageLimit = String.Empty
        End Sub

#Region "Public Properties"

        ''' <summary>
        ''' An Integer key equal to 0 is omitted by EmitDefaultValue:=False and reads back as 0.
        ''' </summary>
        <DataField("choicepointtransmission_num")>
        <DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
        Private m_ChoicePointTransmissionNum As Integer
        Public Property ChoicePointTransmissionNum As Integer
            Get
                Return m_ChoicePointTransmissionNum
            End Get
            Set(ByVal value As Integer)
                ' As with every property here, the setter hands the field, value, a name string
                ' and True to the inherited SetFieldValue, while the getter returns the field
                ' directly.
                SetFieldValue(m_ChoicePointTransmissionNum, value, "ChoicePointTransmissionNum", True)
            End Set
        End Property

        <DataField("saqimportedvehicle_num")>
        <DataMember(Name:="SaqImportedVehicleNum", EmitDefaultValue:=False)>
        Private m_SaqImportedVehicleNum As Integer
        Public Property SaqImportedVehicleNum As Integer
            Get
                Return m_SaqImportedVehicleNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SaqImportedVehicleNum, value, "SaqImportedVehicleNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The vehicle record has no AutoInfoTransmissionId. This id is mapped as a column but is
        ''' not one of the DataTable keys.
        ''' </summary>
        <DataField("autodiscoverytransmission_id")>
        <DataMember(Name:="AutoDiscoveryTransmissionId", EmitDefaultValue:=False)>
        Private m_AutoDiscoveryTransmissionId As Integer
        Public Property AutoDiscoveryTransmissionId As Integer
            Get
                Return m_AutoDiscoveryTransmissionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AutoDiscoveryTransmissionId, value, "AutoDiscoveryTransmissionId", True)
            End Set
        End Property

        <DataField("quoteback_guid")>
        <DataMember(Name:="QuotebackGuid", EmitDefaultValue:=False)>
        Private m_QuotebackGuid As String
        Public Property QuotebackGuid As String
            Get
                Return m_QuotebackGuid
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_QuotebackGuid, value, "QuotebackGuid", True)
            End Set
        End Property

        ''' <summary>
        ''' The enum is omitted when it holds its zero value and reads back as that value.
        ''' </summary>
        <DataField("saqstatustype_id")>
        <DataMember(Name:="SaqStatusTypeId", EmitDefaultValue:=False)>
        Private m_SaqStatusTypeId As Enums.ThirdParty.SAQStatusType
        Public Property SaqStatusTypeId As Enums.ThirdParty.SAQStatusType
            Get
                Return m_SaqStatusTypeId
            End Get
            Set(ByVal value As Enums.ThirdParty.SAQStatusType)
                SetFieldValue(m_SaqStatusTypeId, value, "SaqStatusTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' No range check is made on Year. A Year of 0 is omitted when serialized and reads back as
        ''' 0, so it cannot be told apart from a year that was never sent.
        ''' </summary>
        <DataField("year")>
        <DataMember(Name:="Year", EmitDefaultValue:=False)>
        Private m_Year As Integer
        Public Property Year As Integer
            Get
                Return m_Year
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        <DataField("make")>
        <DataMember(Name:="Make", EmitDefaultValue:=False)>
        Private m_Make As String
        Public Property Make As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property

        <DataField("model")>
        <DataMember(Name:="Model", EmitDefaultValue:=False)>
        Private m_Model As String
        Public Property Model As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        ''' <summary>
        ''' No length or character check is made on the Vin. A blank or whitespace-only Vin is
        ''' dropped when serialized and comes back as String.Empty.
        ''' </summary>
        <DataField("vin")>
        <DataMember(Name:="Vin", EmitDefaultValue:=False)>
        Private m_Vin As String
        Public Property Vin As String
            Get
                Return m_Vin
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Vin, value, "Vin", True)
            End Set
        End Property

        <DataField("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Private m_Remarks As String
        Public Property Remarks As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property

        <DataField("vehicle_indicator")>
        <DataMember(Name:="VehicleIndicator", EmitDefaultValue:=False)>
        Private m_VehicleIndicator As String
        Public Property VehicleIndicator As String
            Get
                Return m_VehicleIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_VehicleIndicator, value, "VehicleIndicator", True)
            End Set
        End Property


        ''' <summary>
        ''' Price, variance and displacement values are held as text, so nothing here parses or
        ''' validates them as numbers. They are written exactly as set, unless blank.
        ''' </summary>
        <DataField("price_variance")>
        <DataMember(Name:="PriceVariance", EmitDefaultValue:=False)>
        Private m_PriceVariance As String
        Public Property PriceVariance As String
            Get
                Return m_PriceVariance
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PriceVariance, value, "PriceVariance", True)
            End Set
        End Property


        <DataField("base_price")>
        <DataMember(Name:="BasePrice", EmitDefaultValue:=False)>
        Private m_BasePrice As String
        Public Property BasePrice As String
            Get
                Return m_BasePrice
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BasePrice, value, "BasePrice", True)
            End Set
        End Property

        <DataField("cubic_inch_displacement")>
        <DataMember(Name:="CubicInchDisplacement", EmitDefaultValue:=False)>
        Private m_CubicInchDisplacement As String
        Public Property CubicInchDisplacement As String
            Get
                Return m_CubicInchDisplacement
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CubicInchDisplacement, value, "CubicInchDisplacement", True)
            End Set
        End Property

        <DataField("body_style")>
        <DataMember(Name:="BodyStyle", EmitDefaultValue:=False)>
        Private m_BodyStyle As String
        Public Property BodyStyle As String
            Get
                Return m_BodyStyle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BodyStyle, value, "BodyStyle", True)
            End Set
        End Property

        <DataField("restraints")>
        <DataMember(Name:="Restraints", EmitDefaultValue:=False)>
        Private m_Restraints As String
        Public Property Restraints As String
            Get
                Return m_Restraints
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Restraints, value, "Restraints", True)
            End Set
        End Property

        <DataField("security")>
        <DataMember(Name:="Security", EmitDefaultValue:=False)>
        Private m_Security As String
        Public Property Security As String
            Get
                Return m_Security
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Security, value, "Security", True)
            End Set
        End Property

        <DataField("antilock_brake_system")>
        <DataMember(Name:="AntiLockBrakeSystem", EmitDefaultValue:=False)>
        Private m_AntiLockBrakeSystem As String
        Public Property AntiLockBrakeSystem As String
            Get
                Return m_AntiLockBrakeSystem
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AntiLockBrakeSystem, value, "AntiLockBrakeSystem", True)
            End Set
        End Property

        ''' <summary>
        ''' The reported limit is free text, while the three limit ids below are integers. No code
        ''' in this class relates one to the other.
        ''' </summary>
        <DataField("reported_coverage_limit")>
        <DataMember(Name:="ReportedCoverageLimit", EmitDefaultValue:=False)>
        Private m_ReportedCoverageLimit As String
        Public Property ReportedCoverageLimit As String
            Get
                Return m_ReportedCoverageLimit
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ReportedCoverageLimit, value, "ReportedCoverageLimit", True)
            End Set
        End Property


        ''' <summary>
        ''' Each limit id is omitted when 0 and reads back as 0, so a 0 id and an absent id look the
        ''' same after a round trip.
        ''' </summary>
        <DataField("bi_coveragelimit_id")>
        <DataMember(Name:="BICoverageLimitId", EmitDefaultValue:=False)>
        Private m_BICoverageLimitId As Integer
        Public Property BICoverageLimitId As Integer
            Get
                Return m_BICoverageLimitId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BICoverageLimitId, value, "BICoverageLimitId", True)
            End Set
        End Property

        <DataField("pd_coveragelimit_id")>
        <DataMember(Name:="PDCoverageLimitId", EmitDefaultValue:=False)>
        Private m_PDCoverageLimitId As Integer
        Public Property PDCoverageLimitId As Integer
            Get
                Return m_PDCoverageLimitId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PDCoverageLimitId, value, "PDCoverageLimitId", True)
            End Set
        End Property

        <DataField("csl_coveragelimit_id")>
        <DataMember(Name:="CSLCoverageLimitId", EmitDefaultValue:=False)>
        Private m_CSLCoverageLimitId As Integer
        Public Property CSLCoverageLimitId As Integer
            Get
                Return m_CSLCoverageLimitId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CSLCoverageLimitId, value, "CSLCoverageLimitId", True)
            End Set
        End Property

        ''' <summary>
        ''' The constructor does not set this field, so a new instance holds Nothing here until a
        ''' setter runs or a serialization callback replaces it with String.Empty.
        ''' </summary>
        <DataField("salvaged_branded")>
        <DataMember(Name:="SalvagedBranded", EmitDefaultValue:=False)>
        Private m_SalvagedBranded As String
        Public Property SalvagedBranded As String
            Get
                Return m_SalvagedBranded
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SalvagedBranded, value, "SalvagedBranded", True)
            End Set
        End Property


        ''' <summary>
        ''' Contract-only, with no DataField. A False value is omitted when serialized and reads
        ''' back as False.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)>
        Private m_Selected As Boolean
        Public Property Selected As Boolean
            Get
                Return m_Selected
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Selected, value, "Selected", True)
            End Set
        End Property

        ''' <summary>
        ''' The only date in this record. It is contract-only and is the single InsDateTime the
        ''' callbacks switch between empty and nothing.
        ''' </summary>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Private m_ReceivedDate As InsDateTime
        Public Property ReceivedDate As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The data member name is lowercase "entity", and the setter passes "entity" to
        ''' SetFieldValue, where the other setters pass the property name. No serialization callback
        ''' handles this field. A String.Empty value is written as an empty member, and a missing
        ''' one deserializes as Nothing, not String.Empty.
        ''' </summary>
        <DataField("entity")>
        <DataMember(Name:="entity", EmitDefaultValue:=False)>
        Private m_Entity As String
        Public Property Entity As String
            Get
                Return m_Entity
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Entity, value, "entity", True)
            End Set
        End Property


#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs before writing and blanks fifteen strings plus an empty ReceivedDate, so the
        ''' serializer omits them. For example, a Security of "" becomes Nothing here, and no
        ''' Security member is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_QuotebackGuid) Then m_QuotebackGuid = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Vin) Then m_Vin = Nothing
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_VehicleIndicator) Then m_VehicleIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_PriceVariance) Then m_PriceVariance = Nothing
            If String.IsNullOrWhiteSpace(m_BasePrice) Then m_BasePrice = Nothing
            If String.IsNullOrWhiteSpace(m_CubicInchDisplacement) Then m_CubicInchDisplacement = Nothing
            If String.IsNullOrWhiteSpace(m_BodyStyle) Then m_BodyStyle = Nothing
            If String.IsNullOrWhiteSpace(m_Restraints) Then m_Restraints = Nothing
            If String.IsNullOrWhiteSpace(m_Security) Then m_Security = Nothing
            If String.IsNullOrWhiteSpace(m_AntiLockBrakeSystem) Then m_AntiLockBrakeSystem = Nothing
            If String.IsNullOrWhiteSpace(m_ReportedCoverageLimit) Then m_ReportedCoverageLimit = Nothing
            If String.IsNullOrWhiteSpace(m_SalvagedBranded) Then m_SalvagedBranded = Nothing
            ' ReceivedDate is tested with IsEmpty here and with IsNothing in the other two
            ' callbacks, so each side converts only the state the other side produced.
            If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()


        End Sub

        ''' <summary>
        ''' Runs after writing and restores String.Empty and the empty date on the live object.
        ''' Whitespace is not restored: a Vin of " " leaves a serialize call as "".
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_VehicleIndicator Is Nothing Then m_VehicleIndicator = String.Empty
            If m_PriceVariance Is Nothing Then m_PriceVariance = String.Empty
            If m_BasePrice Is Nothing Then m_BasePrice = String.Empty
            If m_CubicInchDisplacement Is Nothing Then m_CubicInchDisplacement = String.Empty
            If m_BodyStyle Is Nothing Then m_BodyStyle = String.Empty
            If m_Restraints Is Nothing Then m_Restraints = String.Empty
            If m_Security Is Nothing Then m_Security = String.Empty
            If m_AntiLockBrakeSystem Is Nothing Then m_AntiLockBrakeSystem = String.Empty
            If m_ReportedCoverageLimit Is Nothing Then m_ReportedCoverageLimit = String.Empty
            If m_SalvagedBranded Is Nothing Then m_SalvagedBranded = String.Empty
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Fills omitted members with String.Empty and the empty date after reading, matching the
        ''' state OnSerializedMethod leaves on the sender. Year, the limit ids, the enum and
        ''' Selected need no step because they already read back as 0 or False.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_QuotebackGuid Is Nothing Then m_QuotebackGuid = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Vin Is Nothing Then m_Vin = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_VehicleIndicator Is Nothing Then m_VehicleIndicator = String.Empty
            If m_PriceVariance Is Nothing Then m_PriceVariance = String.Empty
            If m_BasePrice Is Nothing Then m_BasePrice = String.Empty
            If m_CubicInchDisplacement Is Nothing Then m_CubicInchDisplacement = String.Empty
            If m_BodyStyle Is Nothing Then m_BodyStyle = String.Empty
            If m_Restraints Is Nothing Then m_Restraints = String.Empty
            If m_Security Is Nothing Then m_Security = String.Empty
            If m_AntiLockBrakeSystem Is Nothing Then m_AntiLockBrakeSystem = String.Empty
            If m_ReportedCoverageLimit Is Nothing Then m_ReportedCoverageLimit = String.Empty
            If m_SalvagedBranded Is Nothing Then m_SalvagedBranded = String.Empty
            If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
        End Sub


#End Region

    End Class

End Namespace
