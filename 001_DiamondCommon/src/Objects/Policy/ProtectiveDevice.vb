' Holds one protective-device record for a policy location as a serializable data object. Each
' value lives in a protected backing field behind a property whose setter passes the field, the
' new value and the property name to the inherited SetFieldValue rather than assigning directly.
' The class attributes tie the object to the ProtectiveDevices table, keyed by policy, image,
' location and device number. The first seven backing fields also carry DataField column names,
' and every field carries a DataMember name. Three serialization callbacks switch blank text and
' certificate dates to Nothing just before writing, and back to empty right after writing and
' right after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

	''' <summary>
	''' Of the four key columns listed here, only location_num and protectivedevices_num have
	''' backing fields in this class with matching DataField names.
	''' </summary>
	<Serializable, DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
   <DataTable("Connection_Company", "ProtectiveDevices", "", New String() {"policy_id", "policyimage_num", "location_num", "protectivedevices_num"})> _
	Public Class ProtectiveDevice
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackagePartNum
		Implements IPDetObjWithUnitNum

#Region "Implementation of Interface"


		''' <summary>
		''' The returned name is the same string passed to SetFieldValue in the UnitNum setter and
		''' used as the DataMember name of m_ProtectiveDevicesNum, so all three must stay identical.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
			Return "ProtectiveDevicesNum"
		End Function

		''' <summary>
		''' Returns the DataField column name of m_ProtectiveDevicesNum, which is also the last key
		''' column in the DataTable attribute, so the two strings must stay identical.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
			Return "protectivedevices_num"
		End Function

		Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
		End Sub

		''' <summary>
		''' UnitNum is the device number under its interface name; there is no separate
		''' ProtectiveDevicesNum property even though that name is the one reported and serialized.
		''' </summary>
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' Lazy creation means the getter never returns Nothing: a new object, or one read
				' from data that left out ProtectiveDevicesNum, gets a new IdValue on first read,
				' and that instance is stored so later reads return the same object.
				If m_ProtectiveDevicesNum Is Nothing Then
					m_ProtectiveDevicesNum = New IdValue
				End If
				Return m_ProtectiveDevicesNum
			End Get
			Set(value As IdValue)
				' The setter has no null check of its own; if the field ends up Nothing, the next
				' read of UnitNum replaces it with a new IdValue rather than returning Nothing.
				SetFieldValue(m_ProtectiveDevicesNum, value, "ProtectiveDevicesNum", True)
			End Set
		End Property
		''' <summary>
		''' With EmitDefaultValue False a Nothing device number is left out of the serialized
		''' output, and reading such data leaves the field Nothing until UnitNum is next read.
		''' </summary>
		<DataField("protectivedevices_num")>
		<DataMember(Name:="ProtectiveDevicesNum", EmitDefaultValue:=False)>
		Protected m_ProtectiveDevicesNum As IdValue

		''' <summary>
		''' LocationNum is a table key column but not one of the unit-number members, so it has no
		''' interface link and is set like any other value.
		''' </summary>
		Public Property LocationNum As Int32
			Get
				Return m_LocationNum
			End Get
			Set(Value As Int32)
				SetFieldValue(m_LocationNum, Value, "LocationNum", True)
			End Set
		End Property
		<DataField("location_num")>
		<DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
		Protected m_LocationNum As Int32

		''' <summary>
		''' PackagePartNum is exposed through IPDetObjWithPackagePartNum, and its column
		''' packagepart_num is mapped by DataField but is not among the DataTable key columns.
		''' </summary>
		Public Property PackagePartNum As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Int32)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property
		<DataField("packagepart_num")>
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
		Protected m_PackagePartNum As Int32

		Public Property FireAlarmTypeId As Int32
			Get
				Return m_FireAlarmTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_FireAlarmTypeId, value, "FireAlarmTypeId", True)
			End Set
		End Property
		<DataField("firealarmtype_id")>
		<DataMember(Name:="FireAlarmTypeId", EmitDefaultValue:=False)>
		Protected m_FireAlarmTypeId As Int32

		Public Property Sprinklers As Boolean
			Get
				Return m_Sprinklers
			End Get
			Set(value As Boolean)
				SetFieldValue(m_Sprinklers, value, "Sprinklers", True)
			End Set
		End Property
		''' <summary>
		''' For the Boolean members EmitDefaultValue False means False is never written; a missing
		''' Sprinklers element leaves the field at False when read, so only True actually travels.
		''' </summary>
		<DataField("sprinklers")>
		<DataMember(Name:="Sprinklers", EmitDefaultValue:=False)>
		Protected m_Sprinklers As Boolean

		Public Property SprinklerId As Int32
			Get
				Return m_SprinklerId
			End Get
			Set(value As Int32)
				SetFieldValue(m_SprinklerId, value, "SprinklerId", True)
			End Set
		End Property
		<DataField("sprinkler_id")>
		<DataMember(Name:="SprinklerId", EmitDefaultValue:=False)>
		Protected m_SprinklerId As Int32

		Public Property FireExtinguishers As Boolean
			Get
				Return m_FireExtinguishers
			End Get
			Set(value As Boolean)
				SetFieldValue(m_FireExtinguishers, value, "FireExtinguishers", True)
			End Set
		End Property
		<DataField("fire_extinguishers")>
		<DataMember(Name:="FireExtinguishers", EmitDefaultValue:=False)>
		Protected m_FireExtinguishers As Boolean

		Public Property PoliceStation As Boolean
			Get
				Return m_PoliceStation
			End Get
			Set(value As Boolean)
				SetFieldValue(m_PoliceStation, value, "PoliceStation", True)
			End Set
		End Property
		''' <summary>
		''' From here on the backing fields carry only a DataMember attribute, with no DataField
		''' column name, unlike the seven fields above.
		''' </summary>
		<DataMember(Name:="PoliceStation", EmitDefaultValue:=False)>
		Protected m_PoliceStation As Boolean

		Public Property CentralStation As Boolean
			Get
				Return m_CentralStation
			End Get
			Set(value As Boolean)
				SetFieldValue(m_CentralStation, value, "CentralStation", True)
			End Set
		End Property
		<DataMember(Name:="CentralStation", EmitDefaultValue:=False)>
		Protected m_CentralStation As Boolean

		Public Property ExcessInsurance As Boolean
			Get
				Return m_ExcessInsurance
			End Get
			Set(value As Boolean)
				SetFieldValue(m_ExcessInsurance, value, "ExcessInsurance", True)
			End Set
		End Property
		<DataMember(Name:="ExcessInsurance", EmitDefaultValue:=False)>
		Protected m_ExcessInsurance As Boolean

		Public Property LocalGong As Boolean
			Get
				Return m_LocalGong
			End Get
			Set(value As Boolean)
				SetFieldValue(m_LocalGong, value, "LocalGong", True)
			End Set
		End Property
		<DataMember(Name:="LocalGong", EmitDefaultValue:=False)>
		Protected m_LocalGong As Boolean

		Public Property CompanyHasKeys As Boolean
			Get
				Return m_CompanyHasKeys
			End Get
			Set(value As Boolean)
				SetFieldValue(m_CompanyHasKeys, value, "CompanyHasKeys", True)
			End Set
		End Property
		<DataMember(Name:="CompanyHasKeys", EmitDefaultValue:=False)>
		Protected m_CompanyHasKeys As Boolean

		''' <summary>
		''' Integer counts follow the same rule: 0 is omitted when serialized, so NumberOfGuards = 0
		''' is sent as no element at all and reads back as 0, indistinguishable from a count never
		''' set.
		''' </summary>
		Public Property NumberOfGuards As Int32
			Get
				Return m_NumberOfGuards
			End Get
			Set(value As Int32)
				SetFieldValue(m_NumberOfGuards, value, "NumberOfGuards", True)
			End Set
		End Property
		<DataMember(Name:="NumberOfGuards", EmitDefaultValue:=False)>
		Protected m_NumberOfGuards As Int32

		Public Property NumberOfWatchpersons As Int32
			Get
				Return m_NumberOfWatchpersons
			End Get
			Set(value As Int32)
				SetFieldValue(m_NumberOfWatchpersons, value, "NumberOfWatchpersons", True)
			End Set
		End Property
		<DataMember(Name:="NumberOfWatchpersons", EmitDefaultValue:=False)>
		Protected m_NumberOfWatchpersons As Int32

		Public Property NumberOfArmoredVehicles As Int32
			Get
				Return m_NumberOfArmoredVehicles
			End Get
			Set(value As Int32)
				SetFieldValue(m_NumberOfArmoredVehicles, value, "NumberOfArmoredVehicles", True)
			End Set
		End Property
		<DataMember(Name:="NumberOfArmoredVehicles", EmitDefaultValue:=False)>
		Protected m_NumberOfArmoredVehicles As Int32

		Public Property HoursOfExposure As Int32
			Get
				Return m_HoursOfExposure
			End Get
			Set(value As Int32)
				SetFieldValue(m_HoursOfExposure, value, "HoursOfExposure", True)
			End Set
		End Property
		<DataMember(Name:="HoursOfExposure", EmitDefaultValue:=False)>
		Protected m_HoursOfExposure As Int32

		Public Property NumberOfMessengers As Int32
			Get
				Return m_NumberOfMessengers
			End Get
			Set(value As Int32)
				SetFieldValue(m_NumberOfMessengers, value, "NumberOfMessengers", True)
			End Set
		End Property
		<DataMember(Name:="NumberOfMessengers", EmitDefaultValue:=False)>
		Protected m_NumberOfMessengers As Int32

		Public Property NumberOfGuardsPerMessenger As Int32
			Get
				Return m_NumberOfGuardsPerMessenger
			End Get
			Set(value As Int32)
				SetFieldValue(m_NumberOfGuardsPerMessenger, value, "NumberOfGuardsPerMessenger", True)
			End Set
		End Property
		<DataMember(Name:="NumberOfGuardsPerMessenger", EmitDefaultValue:=False)>
		Protected m_NumberOfGuardsPerMessenger As Int32

		Public Property DoorThickness As Int32
			Get
				Return m_DoorThickness
			End Get
			Set(value As Int32)
				SetFieldValue(m_DoorThickness, value, "DoorThickness", True)
			End Set
		End Property
		<DataMember(Name:="DoorThickness", EmitDefaultValue:=False)>
		Protected m_DoorThickness As Int32

		Public Property WallThickness As Int32
			Get
				Return m_WallThickness
			End Get
			Set(value As Int32)
				SetFieldValue(m_WallThickness, value, "WallThickness", True)
			End Set
		End Property
		<DataMember(Name:="WallThickness", EmitDefaultValue:=False)>
		Protected m_WallThickness As Int32

		''' <summary>
		''' A string member can be Nothing until one of the callbacks below has run;
		''' OnSerializingMethod turns blank text into Nothing before writing and the other two turn
		''' Nothing into String.Empty.
		''' </summary>
		Public Property ArmoredMotorVehicleCompany As String
			Get
				Return m_ArmoredMotorVehicleCompany
			End Get
			Set(value As String)
				SetFieldValue(m_ArmoredMotorVehicleCompany, value, "ArmoredMotorVehicleCompany", True)
			End Set
		End Property
		<DataMember(Name:="ArmoredMotorVehicleCompany", EmitDefaultValue:=False)>
		Protected m_ArmoredMotorVehicleCompany As String

		Public Property AlarmCompanyName As String
			Get
				Return m_AlarmCompanyName
			End Get
			Set(value As String)
				SetFieldValue(m_AlarmCompanyName, value, "AlarmCompanyName", True)
			End Set
		End Property
		<DataMember(Name:="AlarmCompanyName", EmitDefaultValue:=False)>
		Protected m_AlarmCompanyName As String

		Public Property CertificateNumber As String
			Get
				Return m_CertificateNumber
			End Get
			Set(value As String)
				SetFieldValue(m_CertificateNumber, value, "CertificateNumber", True)
			End Set
		End Property
		<DataMember(Name:="CertificateNumber", EmitDefaultValue:=False)>
		Protected m_CertificateNumber As String

		Public Property SafeManufacturer As String
			Get
				Return m_SafeManufacturer
			End Get
			Set(value As String)
				SetFieldValue(m_SafeManufacturer, value, "SafeManufacturer", True)
			End Set
		End Property
		<DataMember(Name:="SafeManufacturer", EmitDefaultValue:=False)>
		Protected m_SafeManufacturer As String

		Public Property IssuerOfLabel As String
			Get
				Return m_IssuerOfLabel
			End Get
			Set(value As String)
				SetFieldValue(m_IssuerOfLabel, value, "IssuerOfLabel", True)
			End Set
		End Property
		<DataMember(Name:="IssuerOfLabel", EmitDefaultValue:=False)>
		Protected m_IssuerOfLabel As String

		Public Property Description As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, "Description", True)
			End Set
		End Property
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		''' <summary>
		''' The type and classification Ids are plain Int32 values with no range checks here, and an
		''' Id of 0 is omitted on serialization like any other zero.
		''' </summary>
		Public Property ProtectiveDeviceConnectionTypeId As Int32
			Get
				Return m_ProtectiveDeviceConnectionTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ProtectiveDeviceConnectionTypeId, value, "ProtectiveDeviceConnectionTypeId", True)
			End Set
		End Property
		<DataMember(Name:="ProtectiveDeviceConnectionTypeId", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceConnectionTypeId As Int32

		Public Property ULClassificationId As Int32
			Get
				Return m_ULClassificationId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ULClassificationId, value, "ULClassificationId", True)
			End Set
		End Property
		<DataMember(Name:="ULClassificationId", EmitDefaultValue:=False)>
		Protected m_ULClassificationId As Int32

		Public Property ConveyanceTypeId As Int32
			Get
				Return m_ConveyanceTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ConveyanceTypeId, value, "ConveyanceTypeId", True)
			End Set
		End Property
		<DataMember(Name:="ConveyanceTypeId", EmitDefaultValue:=False)>
		Protected m_ConveyanceTypeId As Int32

		Public Property VaultDoorTypeId As Int32
			Get
				Return m_VaultDoorTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_VaultDoorTypeId, value, "VaultDoorTypeId", True)
			End Set
		End Property
		<DataMember(Name:="VaultDoorTypeId", EmitDefaultValue:=False)>
		Protected m_VaultDoorTypeId As Int32

		Public Property CombinationLockTypeId As Int32
			Get
				Return m_CombinationLockTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_CombinationLockTypeId, value, "CombinationLockTypeId", True)
			End Set
		End Property
		<DataMember(Name:="CombinationLockTypeId", EmitDefaultValue:=False)>
		Protected m_CombinationLockTypeId As Int32

		Public Property ProtectiveDeviceTypeId As Int32
			Get
				Return m_ProtectiveDeviceTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ProtectiveDeviceTypeId, value, "ProtectiveDeviceTypeId", True)
			End Set
		End Property
		<DataMember(Name:="ProtectiveDeviceTypeId", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceTypeId As Int32

		Public Property ProtectiveDeviceTypeClassificationId As Int32
			Get
				Return m_ProtectiveDeviceTypeClassificationId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ProtectiveDeviceTypeClassificationId, value, "ProtectiveDeviceTypeClassificationId", True)
			End Set
		End Property
		<DataMember(Name:="ProtectiveDeviceTypeClassificationId", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceTypeClassificationId As Int32

		Public Property ProtectiveDeviceConstructionTypeId As Int32
			Get
				Return m_ProtectiveDeviceConstructionTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(m_ProtectiveDeviceConstructionTypeId, value, "ProtectiveDeviceConstructionTypeId", True)
			End Set
		End Property
		<DataMember(Name:="ProtectiveDeviceConstructionTypeId", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceConstructionTypeId As Int32

		''' <summary>
		''' The two certificate dates are normalized in the callbacks below through InsDateTime's
		''' own empty and nothing tests rather than a null check.
		''' </summary>
		Public Property CertificateEffective As InsDateTime
			Get
				Return m_CertificateEffective
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_CertificateEffective, value, "CertificateEffective", True)
			End Set
		End Property
		<DataMember(Name:="CertificateEffective", EmitDefaultValue:=False)>
		Protected m_CertificateEffective As InsDateTime

		Public Property CertificateExpiration As InsDateTime
			Get
				Return m_CertificateExpiration
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_CertificateExpiration, value, "CertificateExpiration", True)
			End Set
		End Property
		<DataMember(Name:="CertificateExpiration", EmitDefaultValue:=False)>
		Protected m_CertificateExpiration As InsDateTime

#End Region

		''' <summary>
		''' Runs just before the object is written; it touches only the six string fields and two
		''' certificate dates, writing the backing fields directly so SetFieldValue is not called
		''' for these changes.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Make sure that "empty string" values are set to null
			If String.IsNullOrWhiteSpace(m_ArmoredMotorVehicleCompany) Then
				' IsNullOrWhiteSpace covers Nothing, "" and text made only of spaces or tabs, so "
				' " becomes Nothing here and, with EmitDefaultValue False, is left out of the
				' output.
				m_ArmoredMotorVehicleCompany = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_AlarmCompanyName) Then
				m_AlarmCompanyName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CertificateNumber) Then
				m_CertificateNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_SafeManufacturer) Then
				m_SafeManufacturer = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_IssuerOfLabel) Then
				m_IssuerOfLabel = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Description) Then
				m_Description = Nothing
			End If
			' The dates use the same pattern: an empty certificate date is switched to its nothing
			' state before writing.
			If m_CertificateEffective.IsEmpty() Then
				m_CertificateEffective.SetToNothing()
			End If
			If m_CertificateExpiration.IsEmpty() Then
				m_CertificateExpiration.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Runs after writing and undoes OnSerializingMethod for the object still in memory, so
		''' callers see String.Empty rather than Nothing; the original whitespace is not restored,
		''' so a Description of "  " is "" afterwards.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Set null values back to "empty string" values
			If m_ArmoredMotorVehicleCompany Is Nothing Then
				' Only Nothing is tested, which also catches fields that were already Nothing
				' before serialization began, so each of the six strings leaves this method
				' non-Nothing.
				m_ArmoredMotorVehicleCompany = String.Empty
			End If
			If m_AlarmCompanyName Is Nothing Then
				m_AlarmCompanyName = String.Empty
			End If
			If m_CertificateNumber Is Nothing Then
				m_CertificateNumber = String.Empty
			End If
			If m_SafeManufacturer Is Nothing Then
				m_SafeManufacturer = String.Empty
			End If
			If m_IssuerOfLabel Is Nothing Then
				m_IssuerOfLabel = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			' A date put into its nothing state by OnSerializingMethod, or already in it, is
			' returned to the empty state.
			If m_CertificateEffective.IsNothing() Then
				m_CertificateEffective.SetToEmpty()
			End If
			If m_CertificateExpiration.IsNothing() Then
				m_CertificateExpiration.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Runs once reading finishes; members left out of the data stay Nothing, and this step
		''' gives them String.Empty and the empty date state, matching OnSerializedMethod line for
		''' line, so a new string or date field needs adding to all three callbacks.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Set null values back to "empty string" values
			If m_ArmoredMotorVehicleCompany Is Nothing Then
				m_ArmoredMotorVehicleCompany = String.Empty
			End If
			If m_AlarmCompanyName Is Nothing Then
				m_AlarmCompanyName = String.Empty
			End If
			If m_CertificateNumber Is Nothing Then
				m_CertificateNumber = String.Empty
			End If
			If m_SafeManufacturer Is Nothing Then
				m_SafeManufacturer = String.Empty
			End If
			If m_IssuerOfLabel Is Nothing Then
				m_IssuerOfLabel = String.Empty
			End If
			If m_Description Is Nothing Then
				m_Description = String.Empty
			End If
			If m_CertificateEffective.IsNothing() Then
				m_CertificateEffective.SetToEmpty()
			End If
			If m_CertificateExpiration.IsNothing() Then
				m_CertificateExpiration.SetToEmpty()
			End If
		End Sub
	End Class

End Namespace
