' Holds one auto-information transmission as a persisted, serializable object. Its scalar fields
' map to table columns through DataField attributes, and nine child collections are exposed
' through lazily created properties and registered by name in Children. Every property setter goes
' through SetFieldValue or SetFieldValue2 instead of assigning the field directly. Three
' serialization callbacks work as a set: the first sets blank strings to Nothing just before
' writing, and the other two put String.Empty back after writing and after reading, so callers
' never see a Nothing string.
#Region "Imports statements"

Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.ThirdParty
<Diamond.Common.Attributes.DataLoader("Connection_Company", "AutoInfoTransmission")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "AutoInfoTransmission", "autoinfotransmission_id", "autoinfotransmission_id")> _
<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<System.Diagnostics.DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
<KnownType(GetType(AutoInfoTransmissionEnvironmentalFactorResponse))> _
<KnownType(GetType(AutoInfoTransmissionEnvironmentalFactorScore))> _
<KnownType(GetType(AutoInfoTransmissionDriverLink))> _
<KnownType(GetType(AutoInfoTransmissionVehicleEvent))> _
<KnownType(GetType(AutoInfoTransmissionVehicleMessage))> _
Partial Public Class AutoInfoTransmission
	Inherits InsInterfaceTransmissionTableObject

#Region " AutoInfoTransmissionId Property "

	''' <summary>
	''' Backs the key column named in the class's DataTable attribute. It has no initializer, so it
	''' stays Nothing until the getter or setter first touches it.
	''' </summary>
	<DataField("autoinfotransmission_id"), DataMember(Name:="AutoInfoTransmissionId", EmitDefaultValue:=False)> _
	Protected m_AutoInfoTransmissionId As IdValue
	Public Property AutoInfoTransmissionId() As IdValue
		Get
			' The getter creates the IdValue on first read, so callers and DebuggerDisplayValue
			' always get an object back, even for a new transmission that has never been assigned
			' an id.
			If m_AutoInfoTransmissionId Is Nothing Then
				m_AutoInfoTransmissionId = New IdValue
			End If

			Return m_AutoInfoTransmissionId
		End Get

		Set(value As IdValue)
			SetFieldValue(Of IdValue)(m_AutoInfoTransmissionId, value, "AutoInfoTransmissionId", True)
		End Set
	End Property

	''' <summary>
	''' Feeds the class's DebuggerDisplay attribute, where the nq specifier shows the text without
	''' quotes. Reading through the property rather than the field means a debugger view can itself
	''' create the IdValue.
	''' </summary>
	Private ReadOnly Property DebuggerDisplayValue() As String
		Get
			Return String.Format("AutoInfoTransmissionId {0}", AutoInfoTransmissionId)
		End Get
	End Property

#End Region

#Region "TransactionIdentifier"
	''' <summary>
	''' This and the other String fields start as String.Empty rather than Nothing. The
	''' serialization callbacks at the end of the class keep that rule after a round trip, so any
	''' new string field must be added to all three of them.
	''' </summary>
	<DataField("transaction_identifier"), DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)> _
	Protected m_TransactionIdentifier As String = String.Empty

	Public Property TransactionIdentifier() As String
		Get
			Return m_TransactionIdentifier
		End Get
		Set(ByVal Value As String)
			SetFieldValue(Of String)(m_TransactionIdentifier, Value, "TransactionIdentifier", True)
		End Set
	End Property
#End Region

#Region "OrderedAddress"
	<DataField("ordered_address"), DataMember(Name:="OrderedAddress", EmitDefaultValue:=False)> _
	Protected m_OrderedAddress As String = String.Empty

	Public Property OrderedAddress() As String
		Get
			Return m_OrderedAddress
		End Get
		Set(ByVal Value As String)
			SetFieldValue(Of String)(m_OrderedAddress, Value, "OrderedAddress", True)
		End Set
	End Property
#End Region

#Region "OrderedOn"
	''' <summary>
	''' The order time is kept as free text, not a date type, so no parsing or range check happens
	''' here. An empty string means no value.
	''' </summary>
	<DataField("ordered_on"), DataMember(Name:="OrderedOn", EmitDefaultValue:=False)> _
	Protected m_OrderedOn As String = String.Empty

	Public Property OrderedOn() As String
		Get
			Return m_OrderedOn
		End Get
		Set(ByVal Value As String)
			SetFieldValue(Of String)(m_OrderedOn, Value, "OrderedOn", True)
		End Set
	End Property
#End Region

#Region "InterfaceConfigId"
	''' <summary>
	''' Integer and Boolean fields default to 0 and False. With EmitDefaultValue:=False those values
	''' are left out of the serialized form and read back as the same defaults, so zero and unset
	''' cannot be told apart.
	''' </summary>
	<DataField("interfaceconfig_id"), DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)> _
	Protected m_InterfaceConfigId As Integer

	Public Property InterfaceConfigId() As Integer
		Get
			Return m_InterfaceConfigId
		End Get
		Set(ByVal Value As Integer)
			SetFieldValue(Of Integer)(m_InterfaceConfigId, Value, "InterfaceConfigId", True)
		End Set
	End Property
#End Region

#Region "VehicleNum"
	<DataField("vehicle_num"), DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
	Protected m_VehicleNum As Integer

	Public Property VehicleNum() As Integer
		Get
			Return m_VehicleNum
		End Get
		Set(ByVal Value As Integer)
			SetFieldValue(Of Integer)(m_VehicleNum, Value, "VehicleNum", True)
		End Set
	End Property
#End Region

#Region "OrderedVIN"
	<DataField("ordered_vin"), DataMember(Name:="OrderedVIN", EmitDefaultValue:=False)> _
	Protected m_OrderedVIN As String = String.Empty

	Public Property OrderedVIN() As String
		Get
			Return m_OrderedVIN
		End Get
		Set(ByVal Value As String)
			SetFieldValue(Of String)(m_OrderedVIN, Value, "OrderedVIN", True)
		End Set
	End Property
#End Region

#Region "PackagepartNum"
	<DataField("packagepart_num"), DataMember(Name:="PackagepartNum", EmitDefaultValue:=False)> _
	Protected m_PackagepartNum As Integer

	''' <summary>
	''' The properties from here on are Overridable, unlike the ones above. A derived class can
	''' replace their get and set logic.
	''' </summary>
	Public Overridable Property PackagepartNum As Integer
		Get
			Return m_PackagepartNum
		End Get
		Set(value As Integer)
			SetFieldValue(Of Integer)(m_PackagepartNum, Value, "PackagepartNum", True)
		End Set
	End Property
#End Region

#Region "PredictedClear"
	<DataField("is_predicted_clear"), DataMember(Name:="PredictedClear", EmitDefaultValue:=False)> _
	Protected m_PredictedClear As Boolean

	Public Overridable Property PredictedClear As Boolean
		Get
			Return m_PredictedClear
		End Get
		Set(value As Boolean)
			SetFieldValue(Of Boolean)(m_PredictedClear, Value, "PredictedClear", True)
		End Set
	End Property
#End Region

#Region "BirthDate"
	''' <summary>
	''' Unlike the id, BirthDate has no initializer and its getter does not create one. It can
	''' therefore return Nothing, and the serialization callbacks do not touch it.
	''' </summary>
	<DataField("birth_date"), DataMember(Name:="BirthDate", EmitDefaultValue:=False)> _
	Protected m_BirthDate As InsDateTime

	Public Overridable Property BirthDate As InsDateTime
		Get
			Return m_BirthDate
		End Get
		Set(value As InsDateTime)
			SetFieldValue(Of InsDateTime)(m_BirthDate, Value, "BirthDate", True)
		End Set
	End Property
#End Region

#Region "DLN"
	<DataField("dln"), DataMember(Name:="DLN", EmitDefaultValue:=False)> _
	Protected m_DLN As String = String.Empty

	Public Overridable Property DLN As String
		Get
			Return m_DLN
		End Get
		Set(value As String)
			SetFieldValue(Of String)(m_DLN, Value, "DLN", True)
		End Set
	End Property
#End Region

#Region "DMVReturnedName"
	<DataField("dmv_returned_name"), DataMember(Name:="DMVReturnedName", EmitDefaultValue:=False)> _
	Protected m_DMVReturnedName As String = String.Empty

	Public Overridable Property DMVReturnedName As String
		Get
			Return m_DMVReturnedName
		End Get
		Set(value As String)
			SetFieldValue(Of String)(m_DMVReturnedName, Value, "DMVReturnedName", True)
		End Set
	End Property
#End Region

#Region "ThirdPartyReportOrderTypeId"
	<DataField("thirdpartyreportordertype_id"), DataMember(Name:="ThirdPartyReportOrderTypeId", EmitDefaultValue:=False)> _
	Protected m_ThirdPartyReportOrderTypeId As Integer

	Public Overridable Property ThirdPartyReportOrderTypeId As Integer
		Get
			Return m_ThirdPartyReportOrderTypeId
		End Get
		Set(value As Integer)
			SetFieldValue(Of Integer)(m_ThirdPartyReportOrderTypeId, value, "ThirdPartyReportOrderTypeId", True)
		End Set
	End Property
#End Region

#Region "ReferenceNumber"
	<DataField("reference_number"), DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)> _
	Protected m_ReferenceNumber As String = String.Empty

	Public Overridable Property ReferenceNumber As String
		Get
			Return m_ReferenceNumber
		End Get
		Set(value As String)
			SetFieldValue(Of String)(m_ReferenceNumber, Value, "ReferenceNumber", True)
		End Set
	End Property
#End Region

#Region "ThirdPartyReportOrderTypeDescription"
	''' <summary>
	''' This is the only column here whose DataField attribute passes a second argument, True. It is
	''' otherwise handled like the other string columns, including in all three serialization
	''' callbacks.
	''' </summary>
	<DataField("thirdpartyreportordertype_dscr", True), DataMember(Name:="ThirdPartyReportOrderTypeDescription", EmitDefaultValue:=False)> _
	Protected m_ThirdPartyReportOrderTypeDescription As String = String.Empty

	Public Overridable Property ThirdPartyReportOrderTypeDescription As String
		Get
			Return m_ThirdPartyReportOrderTypeDescription
		End Get
		Set(value As String)
			SetFieldValue(Of String)(m_ThirdPartyReportOrderTypeDescription, Value, "ThirdPartyReportOrderTypeDescription", True)
		End Set
	End Property
#End Region

#Region "AutoInfoTransmissionEnvironmentalFactorResponse Property"

	''' <summary>
	''' The collection fields carry DataMember but no DataField, so they are not columns of this
	''' table. They travel with the object when serialized and are reached generically through the
	''' Children registry.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="AutoInfoTransmissionEnvironmentalFactorResponse", EmitDefaultValue:=False)>
	Protected m_AutoInfoTransmissionEnvironmentalFactorResponse As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse)
	Public Property AutoInfoTransmissionEnvironmentalFactorResponse As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse)
		Get
			' Created on first read, so callers can add items without a null check, and an
			' untouched collection costs nothing until it is asked for.
			If m_AutoInfoTransmissionEnvironmentalFactorResponse Is Nothing Then
				m_AutoInfoTransmissionEnvironmentalFactorResponse = New InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse)()
			End If

			Return m_AutoInfoTransmissionEnvironmentalFactorResponse
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse))
			' Collection setters pass False as the last argument, where every scalar setter above
			' passes True.
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse))(m_AutoInfoTransmissionEnvironmentalFactorResponse, value, "AutoInfoTransmissionEnvironmentalFactorResponse", False)
		End Set
	End Property

#End Region

#Region "AutoInfoTransmissionEnvironmentalFactorScore Property"
	<System.Runtime.Serialization.DataMember(Name:="AutoInfoTransmissionEnvironmentalFactorScore", EmitDefaultValue:=False)>
	Protected m_AutoInfoTransmissionEnvironmentalFactorScore As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore)

	Public Property AutoInfoTransmissionEnvironmentalFactorScore As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore)
		Get
			If m_AutoInfoTransmissionEnvironmentalFactorScore Is Nothing Then
				m_AutoInfoTransmissionEnvironmentalFactorScore = New InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore)()
			End If

			Return m_AutoInfoTransmissionEnvironmentalFactorScore
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore))
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore))(m_AutoInfoTransmissionEnvironmentalFactorScore, value, "AutoInfoTransmissionEnvironmentalFactorScore", False)
		End Set
	End Property

#End Region

#Region "DriverLinks Property"

	<System.Runtime.Serialization.DataMember(Name:="DriverLinks", EmitDefaultValue:=False)>
	Protected m_DriverLinks As InsCollection(Of AutoInfoTransmissionDriverLink)
	''' <summary>
	''' DriverLinks, ApplicantLinks and OperatorLinks are set through SetFieldValue2, while the
	''' other collections use SetFieldValue. A new collection property should choose between the two
	''' to match the group it resembles.
	''' </summary>
	Public Property DriverLinks As InsCollection(Of AutoInfoTransmissionDriverLink)
		Get
			If m_DriverLinks Is Nothing Then
				m_DriverLinks = New InsCollection(Of AutoInfoTransmissionDriverLink)()
			End If

			Return m_DriverLinks
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionDriverLink))
			SetFieldValue2(Of InsCollection(Of AutoInfoTransmissionDriverLink))(m_DriverLinks, value, "DriverLinks", False)
		End Set
	End Property
#End Region

#Region "ApplicantLinks Property"
	''' <summary>
	''' Same lazy-creation pattern as DriverLinks: the getter never returns Nothing, but the setter
	''' accepts whatever it is given.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="ApplicantLinks", EmitDefaultValue:=False)>
	Protected m_ApplicantLinks As InsCollection(Of AutoInfoTransmissionApplicantLink)

	Public Property ApplicantLinks As InsCollection(Of AutoInfoTransmissionApplicantLink)
		Get
			If m_ApplicantLinks Is Nothing Then
				m_ApplicantLinks = New InsCollection(Of AutoInfoTransmissionApplicantLink)()
			End If

			Return m_ApplicantLinks
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionApplicantLink))
			SetFieldValue2(Of InsCollection(Of AutoInfoTransmissionApplicantLink))(m_ApplicantLinks, value, "ApplicantLinks", False)
		End Set
	End Property
#End Region

#Region "OperatorLinks Property"
	<System.Runtime.Serialization.DataMember(Name:="OperatorLinks", EmitDefaultValue:=False)>
	Protected m_OperatorLinks As InsCollection(Of AutoInfoTransmissionOperatorLink)

	Public Property OperatorLinks As InsCollection(Of AutoInfoTransmissionOperatorLink)
		Get
			If m_OperatorLinks Is Nothing Then
				m_OperatorLinks = New InsCollection(Of AutoInfoTransmissionOperatorLink)()
			End If

			Return m_OperatorLinks
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionOperatorLink))
			SetFieldValue2(Of InsCollection(Of AutoInfoTransmissionOperatorLink))(m_OperatorLinks, value, "OperatorLinks", False)
		End Set
	End Property
#End Region

#Region "AutoInfoTransmissionVehicleEvent Property"
	''' <summary>
	''' Vehicle events and vehicle messages go back to SetFieldValue, like the environmental-factor
	''' collections.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="AutoInfoTransmissionVehicleEvent", EmitDefaultValue:=False)>
	Protected m_AutoInfoTransmissionVehicleEvent As InsCollection(Of AutoInfoTransmissionVehicleEvent)

	Public Property AutoInfoTransmissionVehicleEvent As InsCollection(Of AutoInfoTransmissionVehicleEvent)
		Get
			If m_AutoInfoTransmissionVehicleEvent Is Nothing Then
				m_AutoInfoTransmissionVehicleEvent = New InsCollection(Of AutoInfoTransmissionVehicleEvent)()
			End If

			Return m_AutoInfoTransmissionVehicleEvent
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionVehicleEvent))
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionVehicleEvent))(m_AutoInfoTransmissionVehicleEvent, value, "AutoInfoTransmissionVehicleEvent", False)
		End Set
	End Property

#End Region

#Region "AutoInfoTransmissionVehicleMessage Property"
	<System.Runtime.Serialization.DataMember(Name:="AutoInfoTransmissionVehicleMessage", EmitDefaultValue:=False)>
	Protected m_AutoInfoTransmissionVehicleMessage As InsCollection(Of AutoInfoTransmissionVehicleMessage)

	Public Property AutoInfoTransmissionVehicleMessage As InsCollection(Of AutoInfoTransmissionVehicleMessage)
		Get
			If m_AutoInfoTransmissionVehicleMessage Is Nothing Then
				m_AutoInfoTransmissionVehicleMessage = New InsCollection(Of AutoInfoTransmissionVehicleMessage)()
			End If

			Return m_AutoInfoTransmissionVehicleMessage
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionVehicleMessage))
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionVehicleMessage))(m_AutoInfoTransmissionVehicleMessage, value, "AutoInfoTransmissionVehicleMessage", False)
		End Set
	End Property

#End Region

#Region "MismatchIndicatorTypeLink Property"
	''' <summary>
	''' Same lazy-creation pattern; the getter never returns Nothing.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="MismatchIndicatorTypeLink", EmitDefaultValue:=False)>
	Protected m_MismatchIndicatorTypeLink As InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink)

	Public Property MismatchIndicatorTypeLink As InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink)
		Get
			If m_MismatchIndicatorTypeLink Is Nothing Then
				m_MismatchIndicatorTypeLink = New InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink)()
			End If

			Return m_MismatchIndicatorTypeLink
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink))
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink))(m_MismatchIndicatorTypeLink, value, "MismatchIndicatorTypeLink", False)
		End Set
	End Property
#End Region

#Region "LicenseInformation Property"
	''' <summary>
	''' This is the last collection registered in Children below, so it must keep its entry there if
	''' it is renamed.
	''' </summary>
	<System.Runtime.Serialization.DataMember(Name:="LicenseInformation", EmitDefaultValue:=False)>
	Protected m_LicenseInformation As InsCollection(Of AutoInfoTransmissionLicenseInformation)

	Public Property LicenseInformation As InsCollection(Of AutoInfoTransmissionLicenseInformation)
		Get
			If m_LicenseInformation Is Nothing Then
				m_LicenseInformation = New InsCollection(Of AutoInfoTransmissionLicenseInformation)()
			End If

			Return m_LicenseInformation
		End Get
		Set(value As InsCollection(Of AutoInfoTransmissionLicenseInformation))
			SetFieldValue(Of InsCollection(Of AutoInfoTransmissionLicenseInformation))(m_LicenseInformation, value, "LicenseInformation", False)
		End Set
	End Property
#End Region

#Region "Children Property"

	''' <summary>
	''' The registry is marked NonSerialized, so a deserialized copy arrives without it and rebuilds
	''' it on its first read of Children.
	''' </summary>
	<NonSerialized()> Private m_Children As Children(Of AutoInfoTransmission)

	Public Overrides ReadOnly Property Children() As Children
		Get
			If m_Children Is Nothing Then
				' The registry wraps MyBase.Children, so entries the base class registers stay
				' reachable alongside the nine added here. The registry is built once per instance
				' and then reused.
				m_Children = New Children(Of AutoInfoTransmission)(MyBase.Children)
				' Each entry pairs a name with a getter and a setter lambda over this class. The
				' getters go through the lazy properties, so walking the children creates any
				' empty collections. A new collection property needs its own line here, or generic
				' code that walks Children will not see it.
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionEnvironmentalFactorResponse))("AutoInfoTransmissionEnvironmentalFactorResponse", Function(x) x.AutoInfoTransmissionEnvironmentalFactorResponse, Sub(x, y) x.AutoInfoTransmissionEnvironmentalFactorResponse = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionEnvironmentalFactorScore))("AutoInfoTransmissionEnvironmentalFactorScore", Function(x) x.AutoInfoTransmissionEnvironmentalFactorScore, Sub(x, y) x.AutoInfoTransmissionEnvironmentalFactorScore = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionDriverLink))("DriverLinks", Function(x) x.DriverLinks, Sub(x, y) x.DriverLinks = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionApplicantLink))("ApplicantLinks", Function(x) x.ApplicantLinks, Sub(x, y) x.ApplicantLinks = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionOperatorLink))("OperatorLinks", Function(x) x.OperatorLinks, Sub(x, y) x.OperatorLinks = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionVehicleEvent))("AutoInfoTransmissionVehicleEvent", Function(x) x.AutoInfoTransmissionVehicleEvent, Sub(x, y) x.AutoInfoTransmissionVehicleEvent = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionVehicleMessage))("AutoInfoTransmissionVehicleMessage", Function(x) x.AutoInfoTransmissionVehicleMessage, Sub(x, y) x.AutoInfoTransmissionVehicleMessage = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionMismatchIndicatorTypeLink))("MismatchIndicatorTypeLink", Function(x) x.MismatchIndicatorTypeLink, Sub(x, y) x.MismatchIndicatorTypeLink = y)
				m_Children.Add(Of InsCollection(Of AutoInfoTransmissionLicenseInformation))("LicenseInformation", Function(x) x.LicenseInformation, Sub(x, y) x.LicenseInformation = y)
			End If

			Return m_Children
		End Get
	End Property

#End Region

	''' <summary>
	''' Runs just before serialization. Null, empty or whitespace-only strings become Nothing, so
	''' EmitDefaultValue:=False leaves them out of the output. For example, an OrderedVIN of three
	''' spaces becomes Nothing here, is omitted, and comes back as String.Empty on both the sending
	''' and the receiving object.
	''' </summary>
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		' The field is assigned directly, not through SetFieldValue, so this temporary change does
		' not go through the property setter's path.
		If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then
			m_TransactionIdentifier = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_OrderedAddress) Then
			m_OrderedAddress = Nothing
		End If

		' The checks here run in a different order from the two callbacks below, which does not
		' matter because each field is handled on its own. The set of eight fields must stay the
		' same in all three callbacks.
		If String.IsNullOrWhiteSpace(m_OrderedVIN) Then
			m_OrderedVIN = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_OrderedOn) Then
			m_OrderedOn = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_DLN) Then
			m_DLN = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_DMVReturnedName) Then
			m_DMVReturnedName = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then
			m_ReferenceNumber = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_ThirdPartyReportOrderTypeDescription) Then
			m_ThirdPartyReportOrderTypeDescription = Nothing
		End If
	End Sub

	''' <summary>
	''' Runs after serialization has finished and puts String.Empty back on the live object, so code
	''' that keeps using the same instance never reads Nothing. Whitespace-only originals are not
	''' restored; they stay as String.Empty.
	''' </summary>
	<OnSerialized()> _
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		If m_TransactionIdentifier Is Nothing Then
			m_TransactionIdentifier = String.Empty
		End If

		If m_OrderedAddress Is Nothing Then
			m_OrderedAddress = String.Empty
		End If

		' Only fields still Nothing are reset, and after OnSerializingMethod those are exactly the
		' ones that were blank.
		If m_OrderedOn Is Nothing Then
			m_OrderedOn = String.Empty
		End If

		If m_OrderedVIN Is Nothing Then
			m_OrderedVIN = String.Empty
		End If

		If m_DLN Is Nothing Then
			m_DLN = String.Empty
		End If

		If m_DMVReturnedName Is Nothing Then
			m_DMVReturnedName = String.Empty
		End If

		If m_ReferenceNumber Is Nothing Then
			m_ReferenceNumber = String.Empty
		End If

		If m_ThirdPartyReportOrderTypeDescription Is Nothing Then
			m_ThirdPartyReportOrderTypeDescription = String.Empty
		End If

	End Sub

	''' <summary>
	''' Runs after deserialization. A string left out of the input stays Nothing here, because the
	''' data contract serializer does not run field initializers. This restores the String.Empty
	''' default that the rest of the class expects.
	''' </summary>
	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(context As StreamingContext)
		' Covers both members set to Nothing by OnSerializingMethod on the sender and members that
		' were absent from the payload for any other reason.
		If m_TransactionIdentifier Is Nothing Then
			m_TransactionIdentifier = String.Empty
		End If

		If m_OrderedAddress Is Nothing Then
			m_OrderedAddress = String.Empty
		End If

		If m_OrderedOn Is Nothing Then
			m_OrderedOn = String.Empty
		End If

		If m_OrderedVIN Is Nothing Then
			m_OrderedVIN = String.Empty
		End If

		If m_DLN Is Nothing Then
			m_DLN = String.Empty
		End If

		If m_DMVReturnedName Is Nothing Then
			m_DMVReturnedName = String.Empty
		End If

		If m_ReferenceNumber Is Nothing Then
			m_ReferenceNumber = String.Empty
		End If

		' Last of the eight string fields. A new string field needs its own check here as well as
		' in the two callbacks above.
		If m_ThirdPartyReportOrderTypeDescription Is Nothing Then
			m_ThirdPartyReportOrderTypeDescription = String.Empty
		End If
	End Sub

End Class
End Namespace
