Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Attributes

Namespace Objects.Policy
	''' <summary>
	''' The attributes bind this class to storage and to the wire together. DataTable names the
	''' InlandMarineCoverages table and its three key columns. Each DataField names a column, and
	''' each DataMember names an element in the contract namespace. KnownType lets the data contract
	''' serializer accept InclusionExclusion objects inside the InclusionsExclusions collection.
	''' Entity names four link tables, followed by flags that attribute reads.
	''' </summary>
	<Serializable()>
	<KnownType(GetType(InclusionExclusion))>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "InlandMarineCoverages", "", New String() {"policy_id", "policyimage_num", "coverage_num"})>
	<Entity("InlandMarineCoverageNameLink", "InlandMarineCoverageAddressLink", "InlandMarineCoveragePhoneLink", "InlandMarineCoverageEmailLink", False, True, True, True, False)>
	Public Class InlandMarineCoverage
		Inherits InsPolicyEntity
		Implements IPDetObjWithDisplayNum

#Region " Data members "
		''' <summary>
		''' Every member below sets EmitDefaultValue:=False, so 0, False, Nothing and Guid.Empty are
		''' left off the wire. A receiver then gets the type default, not the field initializer,
		''' because the data contract serializer does not run initializers.
		''' </summary>
		<DataField("coverage_num")>
		<DataMember(Name:="InlandMarineCoverageNum", EmitDefaultValue:=False)>
		Protected m_InlandMarineCoverageNum As IdValue = New IdValue
		''' <summary>
		''' The initializer Nothing on an Integer yields 0, the same as having no initializer. A new
		''' instance and one deserialized without this member therefore both hold 0.
		''' </summary>
		<DataField("displaynum")>
		<DataMember(Name:="InlandMarineCoverageDisplayNum", EmitDefaultValue:=False)>
		Protected m_InlandMarineCoverageDisplayNum As Integer = Nothing
		''' <summary>
		''' For this and the other Integer ids, 0 is both the type default and the value dropped on
		''' write. A stored 0 and an absent member read back identically, so 0 cannot be sent as a
		''' distinct value.
		''' </summary>
		<DataField("inlandmarinecoveragetype_id")>
		<DataMember(Name:="InlandMarineCoverageTypeId", EmitDefaultValue:=False)>
		Protected m_InlandMarineCoverageTypeId As Integer
		''' <summary>
		''' First of the twelve string fields initialized to String.Empty. Each of the twelve is
		''' also listed in all three serialization callbacks. A new string member needs an
		''' initializer and an entry in each callback, or its getter can return Nothing after a
		''' round trip.
		''' </summary>
		<DataField("covereditem")>
		<DataMember(Name:="CoveredItem", EmitDefaultValue:=False)>
		Protected m_CoveredItem As String = String.Empty
		<DataField("dscr")>
		<DataMember(Name:="InlandMarineDescription", EmitDefaultValue:=False)>
		Protected m_InlandMarineDescription As String = String.Empty
		''' <summary>
		''' Liability is Decimal, while Deductible below is Integer, so only whole deductible
		''' amounts fit in the field.
		''' </summary>
		<DataField("liability")>
		<DataMember(Name:="Liability", EmitDefaultValue:=False)>
		Protected m_Liability As Decimal
		<DataField("deductible")>
		<DataMember(Name:="Deductible", EmitDefaultValue:=False)>
		Protected m_Deductible As Integer
		<DataField("comment")>
		<DataMember(Name:="Comment", EmitDefaultValue:=False)>
		Protected m_Comment As String = String.Empty
		<DataField("rateinformationtype_id")>
		<DataMember(Name:="RateInformationTypeId", EmitDefaultValue:=False)>
		Protected m_RateInformationTypeId As Integer
		<DataField("rateinfoamount")>
		<DataMember(Name:="RateInfoAmount", EmitDefaultValue:=False)>
		Protected m_RateInfoAmount As Decimal
		<DataField("serialnum")>
		<DataMember(Name:="SerialNumber", EmitDefaultValue:=False)>
		Protected m_SerialNumber As String = String.Empty
		''' <summary>
		''' First of the Boolean flags. Because False is the default, only flags set to True appear
		''' in the output, and the receiver reads every missing flag as False.
		''' </summary>
		<DataField("noncommercial")>
		<DataMember(Name:="NonCommercial", EmitDefaultValue:=False)>
		Protected m_NonCommercial As Boolean
		<DataField("additional_interest")>
		<DataMember(Name:="AdditionalInterest", EmitDefaultValue:=False)>
		Protected m_AdditionalInterest As Boolean
		<DataField("nonprofessional")>
		<DataMember(Name:="NonProfessional", EmitDefaultValue:=False)>
		Protected m_NonProfessional As Boolean
		<DataField("safecredit")>
		<DataMember(Name:="SafeCredit", EmitDefaultValue:=False)>
		Protected m_SafeCredit As Boolean
		<DataField("unattendedvehicle")>
		<DataMember(Name:="UnattendedVehicle", EmitDefaultValue:=False)>
		Protected m_UnattendedVehicle As Boolean
		<DataField("breakage")>
		<DataMember(Name:="Breakage", EmitDefaultValue:=False)>
		Protected m_Breakage As Boolean
		<DataField("blanketcoverage")>
		<DataMember(Name:="BlanketCoverage", EmitDefaultValue:=False)>
		Protected m_BlanketCoverage As Boolean
		<DataField("coinsurance")>
		<DataMember(Name:="Coinsurance", EmitDefaultValue:=False)>
		Protected m_Coinsurance As Boolean
		<DataField("storagetype_id")>
		<DataMember(Name:="StorageTypeId", EmitDefaultValue:=False)>
		Protected m_StorageTypeId As Integer
		<DataField("snakebite")>
		<DataMember(Name:="SnakeBite", EmitDefaultValue:=False)>
		Protected m_SnakeBite As Boolean
		<DataField("veterinarian")>
		<DataMember(Name:="Veterinarian", EmitDefaultValue:=False)>
		Protected m_Veterinarian As Boolean
		<DataField("defaulted")>
		<DataMember(Name:="Defaulted", EmitDefaultValue:=False)>
		Protected m_Defaulted As Boolean
		<DataField("form")>
		<DataMember(Name:="Form", EmitDefaultValue:=False)>
		Protected m_Form As Integer
		''' <summary>
		''' First of seven InsDateTime fields, none with an initializer. The serialization callbacks
		''' call IsEmpty, IsNothing and the matching setters on each of the seven. A new date member
		''' must be added to all three lists to get the same empty/nothing handling.
		''' </summary>
		<DataField("weddingdate")>
		<DataMember(Name:="WeddingDate", EmitDefaultValue:=False)>
		Protected m_WeddingDate As InsDateTime
		<DataField("beforeweddingdate")>
		<DataMember(Name:="BeforeWeddingDate", EmitDefaultValue:=False)>
		Protected m_BeforeWeddingDate As InsDateTime
		<DataField("afterweddingdate")>
		<DataMember(Name:="AfterWeddingDate", EmitDefaultValue:=False)>
		Protected m_AfterWeddingDate As InsDateTime
		<DataField("datefrom")>
		<DataMember(Name:="DateFrom", EmitDefaultValue:=False)>
		Protected m_DateFrom As InsDateTime
		<DataField("dateto")>
		<DataMember(Name:="DateTo", EmitDefaultValue:=False)>
		Protected m_DateTo As InsDateTime
		''' <summary>
		''' FromTime and ToTime are held as InsDateTime like the dates above, and they pass through
		''' the same switching in the callbacks.
		''' </summary>
		<DataField("fromtime")>
		<DataMember(Name:="FromTime", EmitDefaultValue:=False)>
		Protected m_FromTime As InsDateTime
		<DataField("totime")>
		<DataMember(Name:="ToTime", EmitDefaultValue:=False)>
		Protected m_ToTime As InsDateTime
		<DataField("pcadditionalcov")>
		<DataMember(Name:="PersonalComputerAdditionalCoverage", EmitDefaultValue:=False)>
		Protected m_PersonalComputerAdditionalCoverage As Boolean
		<DataField("indexnum")>
		<DataMember(Name:="IndexNum", EmitDefaultValue:=False)>
		Protected m_IndexNum As Integer
		<DataField("shippedby")>
		<DataMember(Name:="ShippedBy", EmitDefaultValue:=False)>
		Protected m_ShippedBy As String = String.Empty
		''' <summary>
		''' TypeOfStorage maps to the typeofstorage column and is separate from StorageTypeId, which
		''' maps to storagetype_id. Each has its own property and setter, so setting one never
		''' changes the other.
		''' </summary>
		<DataField("typeofstorage")>
		<DataMember(Name:="TypeOfStorage", EmitDefaultValue:=False)>
		Protected m_TypeOfStorage As Integer
		<DataField("distance")>
		<DataMember(Name:="Distance", EmitDefaultValue:=False)>
		Protected m_Distance As Integer
		<DataField("transporttype")>
		<DataMember(Name:="TransportType", EmitDefaultValue:=False)>
		Protected m_TransportType As Integer
		<DataField("warehouseconstruction")>
		<DataMember(Name:="WarehouseConstruction", EmitDefaultValue:=False)>
		Protected m_WarehouseConstruction As Integer
		<DataField("warehouseprotectionclass")>
		<DataMember(Name:="WarehouseProtectionClass", EmitDefaultValue:=False)>
		Protected m_WarehouseProtectionClass As Integer
		<DataField("storagebyindividual")>
		<DataMember(Name:="StorageByIndividual", EmitDefaultValue:=False)>
		Protected m_StorageByIndividual As Boolean
		<DataField("bankname")>
		<DataMember(Name:="BankName", EmitDefaultValue:=False)>
		Protected m_BankName As String = String.Empty
		<DataField("exhibitat")>
		<DataMember(Name:="Exhibitat", EmitDefaultValue:=False)>
		Protected m_Exhibitat As String = String.Empty
		''' <summary>
		''' This member has no DataField, so it goes over the wire but is not mapped to a column of
		''' InlandMarineCoverages.
		''' </summary>
		<DataMember(Name:="HasAdditionalInterests", EmitDefaultValue:=False)>
		Protected m_HasAdditionalInterests As Boolean
		<DataField("commercialtype_id")>
		<DataMember(Name:="CommercialTypeId", EmitDefaultValue:=False)>
		Protected m_CommercialTypeId As Integer
		<DataField("farmcoinsurance")>
		<DataMember(Name:="FarmCoinsurance", EmitDefaultValue:=False)>
		Protected m_FarmCoinsurance As Integer
		''' <summary>
		''' Both consent-to-rate strings are among the twelve blank-to-Nothing members. A value of
		''' only spaces here is written as absent and comes back as String.Empty.
		''' </summary>
		<DataField("ctr_cov_eliminated")>
		<DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageEliminated As String = String.Empty
		<DataField("ctr_cov_involved")>
		<DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)>
		Protected m_ConsentToRateCoverageInvolved As String = String.Empty
		''' <summary>
		''' PackageCredit is a Double, unlike the Decimal premium fields below, so its value goes
		''' through binary floating point. A credit of exactly 0.0 is dropped on write.
		''' </summary>
		<DataField("package_credit")>
		<DataMember(Name:="PackageCredit", EmitDefaultValue:=False)>
		Protected m_PackageCredit As Double
		<DataField("protectivedeviceorservice")>
		<DataMember(Name:="ProtectiveDeviceOrService", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceOrService As Boolean
		<DataField("protectivedeviceorservice_dscr")>
		<DataMember(Name:="ProtectiveDeviceOrServiceDescription", EmitDefaultValue:=False)>
		Protected m_ProtectiveDeviceOrServiceDescription As String = String.Empty
		''' <summary>
		''' The DataMember names are the wire contract. Here and on the next member they differ from
		''' the field and property names, so rename neither side without changing the contract.
		''' </summary>
		<DataField("premium_fullterm")>
		<DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
		Protected m_FullTermPermium As Decimal
		''' <summary>
		''' Maps the premium_normal column. The wire name keeps the same spelling as the field and
		''' property.
		''' </summary>
		<DataField("premium_normal")>
		<DataMember(Name:="NormalPermium", EmitDefaultValue:=False)>
		Protected m_NormalPermium As Decimal
		<DataField("irf_prorata")>
		<DataMember(Name:="IRFProrata", EmitDefaultValue:=False)>
		Protected m_IRFProrata As Decimal
		<DataField("additional_perils")>
		<DataMember(Name:="AdditionalPerils", EmitDefaultValue:=False)>
		Protected m_AdditionalPerils As Boolean
		<DataField("fright")>
		<DataMember(Name:="Fright", EmitDefaultValue:=False)>
		Protected m_Fright As Boolean
		<DataField("winter_perils")>
		<DataMember(Name:="WinterPerils", EmitDefaultValue:=False)>
		Protected m_WinterPerils As Boolean
		<DataField("intake_damage")>
		<DataMember(Name:="IntakeDamage", EmitDefaultValue:=False)>
		Protected m_IntakeDamage As Boolean
		<DataField("towing_damage")>
		<DataMember(Name:="TowingDamage", EmitDefaultValue:=False)>
		Protected m_TowingDamage As Boolean
		<DataField("rental_scheduled")>
		<DataMember(Name:="RentalScheduled", EmitDefaultValue:=False)>
		Protected m_RentalScheduled As Boolean
		<DataField("rental_blanket")>
		<DataMember(Name:="RentalBlanket", EmitDefaultValue:=False)>
		Protected m_RentalBlanket As Boolean
		<DataField("in_safe")>
		<DataMember(Name:="InSafe", EmitDefaultValue:=False)>
		Protected m_InSafe As Boolean
		<DataField("on_exhibit")>
		<DataMember(Name:="OnExhibit", EmitDefaultValue:=False)>
		Protected m_OnExhibit As Boolean

		''' <summary>
		''' YearBuilt is a plain Integer, so an unset year and a year of 0 are the same value both
		''' in memory and on the wire.
		''' </summary>
		<DataField("year_built")>
		<DataMember(Name:="YearBuilt", EmitDefaultValue:=False)>
		Protected m_YearBuilt As Integer

		<DataField("manufacture")>
		<DataMember(Name:="Manufacture", EmitDefaultValue:=False)>
		Protected m_Manufacture As String = String.Empty
		<DataField("model")>
		<DataMember(Name:="Model", EmitDefaultValue:=False)>
		Protected m_Model As String = String.Empty

		<DataField("youthful_operator_surcharge")>
		<DataMember(Name:="YouthfulOperatorSurcharge", EmitDefaultValue:=False)>
		Protected m_YouthfulOperatorSurcharge As Boolean

		''' <summary>
		''' Guid is a structure, so this field is Guid.Empty until set. Guid.Empty is dropped on
		''' write and reads back as Guid.Empty when absent.
		''' </summary>
		<DataField("Package_Sync_Identifier")>
		<DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)>
		Protected m_PackageSyncIdentifier As Guid

		''' <summary>
		''' This member has no DataField, so it is not a column of this table. It is reached as a
		''' child through Children.
		''' </summary>
		<DataMember(Name:="Coverage", EmitDefaultValue:=False)>
		Protected m_Coverage As Coverage
#End Region

#Region " Interface Functions "

		''' <summary>
		''' The value must match the DataMember name of m_InlandMarineCoverageNum, which is also the
		''' name UnitNum passes to SetFieldValue.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumPropertyName
			Return "InlandMarineCoverageNum"
		End Function
		''' <summary>
		''' The value must match the DataField of m_InlandMarineCoverageNum and the coverage_num key
		''' column named in DataTable and LinkTable.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumFieldName
			Return "coverage_num"
		End Function
		Public Sub SetParentNums(parentDatas() As ParentData)
			Throw New NotImplementedException
		End Sub
#End Region

#Region " Properties "
		''' <summary>
		''' UnitNum implements IObjWithUnitNum, although the class statement names only
		''' IPDetObjWithDisplayNum. That interface therefore reaches this class through
		''' IPDetObjWithDisplayNum or through InsPolicyEntity.
		''' </summary>
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' After deserialization the field can be Nothing even though it has an
				' initializer, so it is rebuilt here. Callers can rely on a non-Nothing value.
				If m_InlandMarineCoverageNum Is Nothing Then m_InlandMarineCoverageNum = New IdValue
				' IdValue is compared with Is Nothing, so it is a reference type, and the getter
				' hands out the stored instance. Changing the returned object changes this
				' coverage's key without passing through SetFieldValue.
				Return m_InlandMarineCoverageNum
			End Get
			Set(ByVal value As IdValue)
				' The member name given is the DataMember name, InlandMarineCoverageNum, and not
				' the property name UnitNum.
				SetFieldValue(m_InlandMarineCoverageNum, value, "InlandMarineCoverageNum", True)
			End Set
		End Property

		Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
			Get
				' No lazy creation is needed here, because an Integer field cannot be Nothing.
				Return m_InlandMarineCoverageDisplayNum
			End Get
			Set(ByVal value As Integer)
				' Like UnitNum, this passes the DataMember name and not DisplayNum.
				SetFieldValue(m_InlandMarineCoverageDisplayNum, value, "InlandMarineCoverageDisplayNum", True)
			End Set
		End Property

		''' <summary>
		''' Each scalar property from here to PackageSyncIdentifier has this shape. The getter
		''' returns the field unchanged. The setter passes the field, the new value, a member-name
		''' string and True to SetFieldValue. The compiler does not check the string, so renaming a
		''' property or DataMember means editing the string by hand.
		''' </summary>
		Public Property InlandMarineCoverageTypeId As Integer
			Get
				Return m_InlandMarineCoverageTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_InlandMarineCoverageTypeId, value, "InlandMarineCoverageTypeId", True)
			End Set
		End Property

		''' <summary>
		''' The string getters make no Nothing check and return whatever the field holds.
		''' String.Empty is put back only by the field initializer and by the serialization
		''' callbacks.
		''' </summary>
		Public Property CoveredItem As String
			Get
				Return m_CoveredItem
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CoveredItem, value, "CoveredItem", True)
			End Set
		End Property

		Public Property InlandMarineDescription As String
			Get
				Return m_InlandMarineDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_InlandMarineDescription, value, "InlandMarineDescription", True)
			End Set
		End Property

		Public Property Liability As Decimal
			Get
				Return m_Liability
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_Liability, value, "Liability", True)
			End Set
		End Property

		''' <summary>
		''' Deductible takes whole numbers only. Its default of 0 is also the value omitted on the
		''' wire.
		''' </summary>
		Public Property Deductible As Integer
			Get
				Return m_Deductible
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_Deductible, value, "Deductible", True)
			End Set
		End Property

		Public Property Comment As String
			Get
				Return m_Comment
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Comment, value, "Comment", True)
			End Set
		End Property

		Public Property RateInformationTypeId As Integer
			Get
				Return m_RateInformationTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_RateInformationTypeId, value, "RateInformationTypeId", True)
			End Set
		End Property

		Public Property RateInfoAmount As Decimal
			Get
				Return m_RateInfoAmount
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_RateInfoAmount, value, "RateInfoAmount", True)
			End Set
		End Property

		Public Property SerialNumber As String
			Get
				Return m_SerialNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
			End Set
		End Property

		Public Property NonCommercial As Boolean
			Get
				Return m_NonCommercial
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_NonCommercial, value, "NonCommercial", True)
			End Set
		End Property

		Public Property AdditionalInterest As Boolean
			Get
				Return m_AdditionalInterest
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_AdditionalInterest, value, "AdditionalInterest", True)
			End Set
		End Property

		Public Property NonProfessional As Boolean
			Get
				Return m_NonProfessional
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_NonProfessional, value, "NonProfessional", True)
			End Set
		End Property

		Public Property SafeCredit As Boolean
			Get
				Return m_SafeCredit
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_SafeCredit, value, "SafeCredit", True)
			End Set
		End Property

		Public Property UnattendedVehicle As Boolean
			Get
				Return m_UnattendedVehicle
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_UnattendedVehicle, value, "UnattendedVehicle", True)
			End Set
		End Property

		Public Property Breakage As Boolean
			Get
				Return m_Breakage
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Breakage, value, "Breakage", True)
			End Set
		End Property

		Public Property BlanketCoverage As Boolean
			Get
				Return m_BlanketCoverage
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_BlanketCoverage, value, "BlanketCoverage", True)
			End Set
		End Property

		Public Property Coinsurance As Boolean
			Get
				Return m_Coinsurance
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Coinsurance, value, "Coinsurance", True)
			End Set
		End Property

		Public Property StorageTypeId As Integer
			Get
				Return m_StorageTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_StorageTypeId, value, "StorageTypeId", True)
			End Set
		End Property

		Public Property SnakeBite As Boolean
			Get
				Return m_SnakeBite
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_SnakeBite, value, "SnakeBite", True)
			End Set
		End Property

		Public Property Veterinarian As Boolean
			Get
				Return m_Veterinarian
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Veterinarian, value, "Veterinarian", True)
			End Set
		End Property

		Public Property Defaulted As Boolean
			Get
				Return m_Defaulted
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Defaulted, value, "Defaulted", True)
			End Set
		End Property

		Public Property Form As Integer
			Get
				Return m_Form
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_Form, value, "Form", True)
			End Set
		End Property

		''' <summary>
		''' Unlike UnitNum and Coverage, the date getters do no lazy creation and return the field
		''' as it stands.
		''' </summary>
		Public Property WeddingDate As InsDateTime
			Get
				Return m_WeddingDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_WeddingDate, value, "WeddingDate", True)
			End Set
		End Property

		Public Property BeforeWeddingDate As InsDateTime
			Get
				Return m_BeforeWeddingDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_BeforeWeddingDate, value, "BeforeWeddingDate", True)
			End Set
		End Property

		Public Property AfterWeddingDate As InsDateTime
			Get
				Return m_AfterWeddingDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_AfterWeddingDate, value, "AfterWeddingDate", True)
			End Set
		End Property

		Public Property DateFrom As InsDateTime
			Get
				Return m_DateFrom
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_DateFrom, value, "DateFrom", True)
			End Set
		End Property

		Public Property DateTo As InsDateTime
			Get
				Return m_DateTo
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_DateTo, value, "DateTo", True)
			End Set
		End Property

		Public Property FromTime As InsDateTime
			Get
				Return m_FromTime
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_FromTime, value, "FromTime", True)
			End Set
		End Property

		Public Property ToTime As InsDateTime
			Get
				Return m_ToTime
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_ToTime, value, "ToTime", True)
			End Set
		End Property

		Public Property PersonalComputerAdditionalCoverage As Boolean
			Get
				Return m_PersonalComputerAdditionalCoverage
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_PersonalComputerAdditionalCoverage, value, "PersonalComputerAdditionalCoverage", True)
			End Set
		End Property

		''' <summary>
		''' IndexNum is an ordinary column-backed Integer. Its default of 0 is omitted on the wire
		''' like the other ids.
		''' </summary>
		Public Property IndexNum As Integer
			Get
				Return m_IndexNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_IndexNum, value, "IndexNum", True)
			End Set
		End Property

		Public Property ShippedBy As String
			Get
				Return m_ShippedBy
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ShippedBy, value, "ShippedBy", True)
			End Set
		End Property

		Public Property TypeOfStorage As Integer
			Get
				Return m_TypeOfStorage
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_TypeOfStorage, value, "TypeOfStorage", True)
			End Set
		End Property

		Public Property Distance As Integer
			Get
				Return m_Distance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_Distance, value, "Distance", True)
			End Set
		End Property

		Public Property TransportType As Integer
			Get
				Return m_TransportType
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_TransportType, value, "TransportType", True)
			End Set
		End Property

		Public Property WarehouseConstruction As Integer
			Get
				Return m_WarehouseConstruction
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_WarehouseConstruction, value, "WarehouseConstruction", True)
			End Set
		End Property

		Public Property WarehouseProtectionClass As Integer
			Get
				Return m_WarehouseProtectionClass
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_WarehouseProtectionClass, value, "WarehouseProtectionClass", True)
			End Set
		End Property

		Public Property StorageByIndividual As Boolean
			Get
				Return m_StorageByIndividual
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_StorageByIndividual, value, "StorageByIndividual", True)
			End Set
		End Property

		Public Property BankName As String
			Get
				Return m_BankName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BankName, value, "BankName", True)
			End Set
		End Property

		Public Property Exhibitat As String
			Get
				Return m_Exhibitat
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Exhibitat, value, "Exhibitat", True)
			End Set
		End Property

		''' <summary>
		''' This setter calls SetFieldValue with True, just as the column-backed properties do, even
		''' though its field travels only on the wire.
		''' </summary>
		Public Property HasAdditionalInterests As Boolean
			Get
				Return m_HasAdditionalInterests
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_HasAdditionalInterests, value, "HasAdditionalInterests", True)
			End Set
		End Property

		Public Property CommercialTypeId As Integer
			Get
				Return m_CommercialTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_CommercialTypeId, value, "CommercialTypeId", True)
			End Set
		End Property

		Public Property FarmCoinsurance As Integer
			Get
				Return m_FarmCoinsurance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_FarmCoinsurance, value, "FarmCoinsurance", True)
			End Set
		End Property

		Public Property ConsentToRateCoverageEliminated As String
			Get
				Return m_ConsentToRateCoverageEliminated
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ConsentToRateCoverageEliminated, value, "ConsentToRateCoverageEliminated", True)
			End Set
		End Property

		Public Property ConsentToRateCoverageInvolved As String
			Get
				Return m_ConsentToRateCoverageInvolved
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ConsentToRateCoverageInvolved, value, "ConsentToRateCoverageInvolved", True)
			End Set
		End Property

		''' <summary>
		''' The setter passes a Double, the same type as the field, with no rounding to Decimal.
		''' </summary>
		Public Property PackageCredit As Double
			Get
				Return m_PackageCredit
			End Get
			Set(ByVal value As Double)
				SetFieldValue(m_PackageCredit, value, "PackageCredit", True)
			End Set
		End Property

		Public Property ProtectiveDeviceOrService As Boolean
			Get
				Return m_ProtectiveDeviceOrService
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_ProtectiveDeviceOrService, value, "ProtectiveDeviceOrService", True)
			End Set
		End Property

		Public Property ProtectiveDeviceOrServiceDescription As String
			Get
				Return m_ProtectiveDeviceOrServiceDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ProtectiveDeviceOrServiceDescription, value, "ProtectiveDeviceOrServiceDescription", True)
			End Set
		End Property

		''' <summary>
		''' Code that reaches this value by wire name must use FullTermPremium. Code that reaches it
		''' by property name must use FullTermPermium.
		''' </summary>
		Public Property FullTermPermium As Decimal
			Get
				Return m_FullTermPermium
			End Get
			Set(ByVal value As Decimal)
				' This passes the property spelling FullTermPermium, while the DataMember is named
				' FullTermPremium.
				SetFieldValue(m_FullTermPermium, value, "FullTermPermium", True)
			End Set
		End Property

		''' <summary>
		''' The property, the field, the DataMember and the setter's name string all share the
		''' spelling NormalPermium.
		''' </summary>
		Public Property NormalPermium As Decimal
			Get
				Return m_NormalPermium
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_NormalPermium, value, "NormalPermium", True)
			End Set
		End Property

		Public Property IRFProrata As Decimal
			Get
				Return m_IRFProrata
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_IRFProrata, value, "IRFProrata", True)
			End Set
		End Property

		Public Property AdditionalPerils As Boolean
			Get
				Return m_AdditionalPerils
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_AdditionalPerils, value, "AdditionalPerils", True)
			End Set
		End Property

		Public Property Fright As Boolean
			Get
				Return m_Fright
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Fright, value, "Fright", True)
			End Set
		End Property

		Public Property WinterPerils As Boolean
			Get
				Return m_WinterPerils
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_WinterPerils, value, "WinterPerils", True)
			End Set
		End Property

		Public Property IntakeDamage As Boolean
			Get
				Return m_IntakeDamage
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_IntakeDamage, value, "IntakeDamage", True)
			End Set
		End Property

		Public Property TowingDamage As Boolean
			Get
				Return m_TowingDamage
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_TowingDamage, value, "TowingDamage", True)
			End Set
		End Property

		Public Property RentalScheduled As Boolean
			Get
				Return m_RentalScheduled
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_RentalScheduled, value, "RentalScheduled", True)
			End Set
		End Property

		Public Property RentalBlanket As Boolean
			Get
				Return m_RentalBlanket
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_RentalBlanket, value, "RentalBlanket", True)
			End Set
		End Property

		Public Property InSafe As Boolean
			Get
				Return m_InSafe
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_InSafe, value, "InSafe", True)
			End Set
		End Property

		Public Property OnExhibit As Boolean
			Get
				Return m_OnExhibit
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_OnExhibit, value, "OnExhibit", True)
			End Set
		End Property

		Public Property YearBuilt As Integer
			Get
				Return m_YearBuilt
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_YearBuilt, value, "YearBuilt", True)
			End Set
		End Property

		Public Property Manufacture As String
			Get
				Return m_Manufacture
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Manufacture, value, "Manufacture", True)
			End Set
		End Property

		Public Property Model As String
			Get
				Return m_Model
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Model, value, "Model", True)
			End Set
		End Property

		Public Property YouthfulOperatorSurcharge As Boolean
			Get
				Return m_YouthfulOperatorSurcharge
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_YouthfulOperatorSurcharge, value, "YouthfulOperatorSurcharge", True)
			End Set
		End Property

		''' <summary>
		''' A caller that never sets this leaves Guid.Empty, which the receiver cannot tell apart
		''' from an absent member.
		''' </summary>
		Public Property PackageSyncIdentifier As Guid
			Get
				Return m_PackageSyncIdentifier
			End Get
			Set(ByVal value As Guid)
				SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
			End Set
		End Property

		Public Property Coverage() As Coverage
			Get
				' Created on first read so callers never see Nothing.
				If (m_Coverage Is Nothing) Then
					' The new instance is stored in the field, so every later read returns this
					' same object rather than a fresh one.
					m_Coverage = New Coverage()
					' Clears the change flags on the new default instance, so reading Coverage
					' alone does not count as a change to it.
					m_Coverage.ResetIsChanged()
				End If
				' Returns the stored instance. Changes made through the returned Coverage act
				' directly on this object's child, without passing through the setter.
				Return m_Coverage
			End Get
			Set(ByVal value As Coverage)
				' Unlike the scalar setters, the last argument here is False, the same as for
				' InclusionsExclusions.
				SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
			End Set
		End Property

		''' <summary>
		''' The link rows are keyed by this coverage's key plus inclusionexclusion_num. The second
		''' array lists the extra columns each link row carries.
		''' </summary>
		<LinkTable("InlandMarineCoverageInclusionExclusionLink", New String() {"policy_id", "policyimage_num", "inclusionexclusion_num", "coverage_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
		Public Property InclusionsExclusions As InsCollection(Of InclusionExclusion)
			Get
				' Created on first read so callers can add items without a null check.
				If m_InclusionsExclusions Is Nothing Then m_InclusionsExclusions = New InsCollection(Of InclusionExclusion)
				' Returns the stored collection. Items added through it go into this object's
				' collection without a call to the setter.
				Return m_InclusionsExclusions
			End Get
			Set(ByVal value As InsCollection(Of InclusionExclusion))
				' If the value stored here is Nothing, the next read of the getter creates a new
				' empty collection.
				SetFieldValue(m_InclusionsExclusions, value, "InclusionsExclusions", False)
			End Set
		End Property

#Region " Inherited Property Overrides "
		''' <summary>
		''' Reads the inherited field directly. Writes go through the base setter, so whatever it
		''' does on assignment still runs.
		''' </summary>
		Public Overrides Property Name As Name
			Get
				' Reads the field held by the base class. No lazy creation is done, so Nothing is
				' returned when the field is Nothing.
				Return m_Name
			End Get
			Set(ByVal value As Name)
				MyBase.Name = value
			End Set
		End Property

		''' <summary>
		''' Same pattern as Name: the getter reads the field, and the setter defers to the base.
		''' </summary>
		Public Overrides Property Address As Address
			Get
				' Same as Name: Nothing is returned when the base field is Nothing.
				Return m_Address
			End Get
			Set(ByVal value As Address)
				MyBase.Address = value
			End Set
		End Property
#End Region

		''' <summary>
		''' This field is not serialized and is rebuilt on first read of Children after
		''' deserialization.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of InlandMarineCoverage)
		''' <summary>
		''' This member has a DataMember but no DataField. Its rows are stored through the LinkTable
		''' declared on the InclusionsExclusions property, not as a column of this table.
		''' </summary>
		<DataMember(Name:="InclusionsExclusions", EmitDefaultValue:=False)>
		Protected m_InclusionsExclusions As InsCollection(Of InclusionExclusion)
		''' <summary>
		''' The map is built once per instance and cached. Later reads return the same Children
		''' object, along with the entries registered on the first read.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				' Runs on the first read in each instance's lifetime, including the first read
				' after deserialization, since m_Children is never written.
				If m_Children Is Nothing Then
					' Wraps the base children so inherited entries stay, then adds this class's
					' two. The string keys match the property names and the lambdas read and
					' assign through those properties.
					m_Children = New Children(Of InlandMarineCoverage)(MyBase.Children)
					' Access goes through the Coverage property, so the getter's lazy creation and
					' ResetIsChanged apply here too.
					m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
					' Reads through the InclusionsExclusions property, so the getter's lazy
					' creation applies and the lambda never returns Nothing.
					m_Children.Add(Of InsCollection(Of InclusionExclusion))("InclusionsExclusions", Function(x) x.InclusionsExclusions, Sub(x, y) x.InclusionsExclusions = y)
				End If
				' The returned object is typed as the base Children. The generic Children(Of
				' InlandMarineCoverage) is kept only in the private field.
				Return m_Children
			End Get
		End Property

#End Region

#Region "  Constructor  "
		''' <summary>
		''' The empty constructor leaves setup to field initializers: a new IdValue for UnitNum, and
		''' String.Empty for the twelve strings. The dates, Coverage and InclusionsExclusions get no
		''' initializer; the last two are created on first read.
		''' </summary>
		Public Sub New()
		End Sub
#End Region

#Region "  Serialization  "

		''' <summary>
		''' Runs before writing. Blank strings and empty dates are cleared so
		''' EmitDefaultValue:=False drops them from the output. OnSerializedMethod puts the
		''' in-memory values back afterwards.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' IsNullOrWhiteSpace means a whitespace-only value such as "  " is also dropped. After
			' the round trip it reads as String.Empty on both sides, not as the original spaces.
			If String.IsNullOrWhiteSpace(m_CoveredItem) Then m_CoveredItem = Nothing
			' Every string in this list follows the same test as CoveredItem. For example, an
			' empty Comment or one of tabs only is cleared to Nothing, while "x" is kept and
			' written.
			If String.IsNullOrWhiteSpace(m_InlandMarineDescription) Then m_InlandMarineDescription = Nothing
			If String.IsNullOrWhiteSpace(m_Comment) Then m_Comment = Nothing
			If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
			If String.IsNullOrWhiteSpace(m_ShippedBy) Then m_ShippedBy = Nothing
			If String.IsNullOrWhiteSpace(m_BankName) Then m_BankName = Nothing
			If String.IsNullOrWhiteSpace(m_Exhibitat) Then m_Exhibitat = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminated) Then m_ConsentToRateCoverageEliminated = Nothing
			If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolved) Then m_ConsentToRateCoverageInvolved = Nothing
			If String.IsNullOrWhiteSpace(m_ProtectiveDeviceOrServiceDescription) Then m_ProtectiveDeviceOrServiceDescription = Nothing
			If String.IsNullOrWhiteSpace(m_Manufacture) Then m_Manufacture = Nothing
			' After this line, all twelve blank strings are Nothing. The serializer reads the
			' fields only after this callback returns.
			If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
			' The dates get the same treatment as the strings: an empty InsDateTime is switched to
			' its nothing state before writing and switched back afterwards.
			If m_WeddingDate.IsEmpty Then m_WeddingDate.SetToNothing()
			' A date that is not empty keeps its value and is written as usual. Only the empty
			' state is changed to the nothing state.
			If m_BeforeWeddingDate.IsEmpty Then m_BeforeWeddingDate.SetToNothing()
			If m_AfterWeddingDate.IsEmpty Then m_AfterWeddingDate.SetToNothing()
			If m_DateFrom.IsEmpty Then m_DateFrom.SetToNothing()
			If m_DateTo.IsEmpty Then m_DateTo.SetToNothing()
			If m_FromTime.IsEmpty Then m_FromTime.SetToNothing()
			' A date already in the nothing state is left as it is here. OnSerializedMethod then
			' turns it into the empty state, so it does not come back the way it went in.
			If m_ToTime.IsEmpty Then m_ToTime.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after writing. It restores the invariant that these strings are never Nothing in
		''' memory, so the getters keep returning String.Empty for blank values after this object
		''' has been serialized.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' This list must match the twelve strings cleared in OnSerializingMethod. A string
			' missing there is written as blank, and one missing here stays Nothing after writing.
			If m_CoveredItem Is Nothing Then m_CoveredItem = String.Empty
			If m_InlandMarineDescription Is Nothing Then m_InlandMarineDescription = String.Empty
			If m_Comment Is Nothing Then m_Comment = String.Empty
			If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
			If m_ShippedBy Is Nothing Then m_ShippedBy = String.Empty
			If m_BankName Is Nothing Then m_BankName = String.Empty
			If m_Exhibitat Is Nothing Then m_Exhibitat = String.Empty
			If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
			If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
			If m_ProtectiveDeviceOrServiceDescription Is Nothing Then m_ProtectiveDeviceOrServiceDescription = String.Empty
			If m_Manufacture Is Nothing Then m_Manufacture = String.Empty
			' After this line, no string field holds Nothing, whatever value each held before
			' serialization.
			If m_Model Is Nothing Then m_Model = String.Empty
			' The reverse of OnSerializingMethod for dates: the nothing state becomes the empty
			' state again.
			If m_WeddingDate.IsNothing Then m_WeddingDate.SetToEmpty()
			' Each date that became nothing before writing is returned to the empty state here.
			If m_BeforeWeddingDate.IsNothing Then m_BeforeWeddingDate.SetToEmpty()
			If m_AfterWeddingDate.IsNothing Then m_AfterWeddingDate.SetToEmpty()
			If m_DateFrom.IsNothing Then m_DateFrom.SetToEmpty()
			If m_DateTo.IsNothing Then m_DateTo.SetToEmpty()
			If m_FromTime.IsNothing Then m_FromTime.SetToEmpty()
			' Example: a DateFrom that was empty goes empty, then nothing, then empty again. One
			' that was already nothing ends empty, so serializing changes it.
			If m_ToTime.IsNothing Then m_ToTime.SetToEmpty()
		End Sub

		''' <summary>
		''' Members omitted by EmitDefaultValue:=False arrive as Nothing because initializers do not
		''' run. This puts back the same String.Empty and empty-date defaults a new instance has.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Runs after all members have been read, so members present in the input keep their
			' values and only absent ones, left Nothing, are reset. An input carrying only
			' CoveredItem "Ring" ends with CoveredItem "Ring" and the other eleven strings set to
			' String.Empty.
			If m_CoveredItem Is Nothing Then m_CoveredItem = String.Empty
			If m_InlandMarineDescription Is Nothing Then m_InlandMarineDescription = String.Empty
			If m_Comment Is Nothing Then m_Comment = String.Empty
			If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
			If m_ShippedBy Is Nothing Then m_ShippedBy = String.Empty
			If m_BankName Is Nothing Then m_BankName = String.Empty
			If m_Exhibitat Is Nothing Then m_Exhibitat = String.Empty
			If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
			If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
			If m_ProtectiveDeviceOrServiceDescription Is Nothing Then m_ProtectiveDeviceOrServiceDescription = String.Empty
			If m_Manufacture Is Nothing Then m_Manufacture = String.Empty
			' The string list here is the same twelve as in OnSerializedMethod, so a deserialized
			' instance and a serialized sender both end with no Nothing strings.
			If m_Model Is Nothing Then m_Model = String.Empty
			' This calls methods on the date fields, so each InsDateTime must be usable here even
			' when its member was absent from the input.
			If m_WeddingDate.IsNothing Then m_WeddingDate.SetToEmpty()
			' A date sent as nothing, or absent from the input, ends in the empty state, the same
			' state the sender held before writing.
			If m_BeforeWeddingDate.IsNothing Then m_BeforeWeddingDate.SetToEmpty()
			If m_AfterWeddingDate.IsNothing Then m_AfterWeddingDate.SetToEmpty()
			If m_DateFrom.IsNothing Then m_DateFrom.SetToEmpty()
			If m_DateTo.IsNothing Then m_DateTo.SetToEmpty()
			If m_FromTime.IsNothing Then m_FromTime.SetToEmpty()
			' After this line, each of the seven dates that was in the nothing state is empty, so
			' the empty state is the only way an unset date reaches callers after a read.
			If m_ToTime.IsNothing Then m_ToTime.SetToEmpty()
		End Sub
#End Region

	End Class
End Namespace
