' Holds one address row together with the geocoding, territory, tax-code and water-proximity
' results attached to it, and keeps a readable display text in step with the address fields. Every
' setter except BiPerilInfo's goes through SetFieldValue. The setters for house number, street,
' apartment, other, PO box, city, state, country and zip then call BuildStandardDisplayAddress,
' which reads StateAbbreviation and CountryName; those call LookUpState and LookUpCountry, which
' fetch names from CountryData and cache them against the last id looked up. The Zip setter
' formats its input by CountryId, so the state or country should be set before the zip. Three
' serialization callbacks turn blank strings into Nothing for writing and back into String.Empty
' afterwards, so empty text members are left out of the data contract while in-memory code still
' sees empty strings.
Imports System.Runtime.Serialization
Imports System.Text
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.BiPerilTerritory
Imports Diamond.Common.Objects.GeoCode
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ThirdParty.PitneyBowes
Imports Diamond.Common.Services.Objects
Imports Diamond.Common.Utilities

Namespace Objects

	''' <summary>
	''' This class defines an Address object for Diamond.  This corresponds to the Address table in the Diamond
	''' database.
	''' </summary>
	<DataTable("Connection_Company", "Address", "address_id", New String() {"address_id"})> _
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Partial Public Class Address

		Inherits InsPolicyDetailTableObject
		Implements ITaxCodeAddress

#Region "Declarations"

		''' <summary>
		''' The constructor and Clear store this value, and the Zip getter and setter fall back to
		''' it for Nothing or empty input (the setter only outside country id 214). Both display
		''' builders and IsZipEmpty treat it as no zip at all.
		''' </summary>
		Public Const DefaultZip As String = "00000-0000"
		''' <summary>
		''' Nothing in this class stores this value; it is only compared against. A zip equal to it
		''' is hidden from the display text, and IsZipEmpty also accepts its dashed form.
		''' </summary>
		Public Const DefaultCanadianZip As String = "A0A 0A0"

		''' <summary>
		''' Cached single-line text. The address-line setters refresh it, and so does every read of
		''' DisplayAddress; there is no setter of its own.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataField("display_address")> _
		<DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> _
		Protected m_DisplayAddress As String

		''' <summary>
		''' Refreshed only when FormattedDisplayAddress is read, and built with line breaks between
		''' the address parts.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataField("formatted_display_address", True)> _
		<DataMember(Name:="FormattedDisplayAddress", EmitDefaultValue:=False)> _
		Protected m_FormattedDisplayAddress As String

		<DataField("apt_num")> _
		<DataMember(Name:="ApartmentNumber", EmitDefaultValue:=False)> _
		Protected m_ApartmentNumber As String

		<DataField("city")> _
		<DataMember(Name:="City", EmitDefaultValue:=False)> _
		Protected m_City As String

		''' <summary>
		''' The AddressId getter creates this lazily, so readers never receive Nothing.
		''' </summary>
		<DataField("address_id")> _
		<DataMember(Name:="AddressId", EmitDefaultValue:=False)> _
		Protected m_AddressId As IdValue

		''' <summary>
		''' Setting the state also pulls the matching country id from CountryData whenever that
		''' lookup returns a positive id.
		''' </summary>
		<DataField("state_id")> _
		<DataMember(Name:="StateId", EmitDefaultValue:=False)> _
		Protected m_StateId As Integer

		''' <summary>
		''' Filled by LookUpState from CountryData. It has no DataField attribute, unlike the row
		''' fields around it.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)> _
		Protected m_StateAbbreviation As String

		''' <summary>
		''' Filled together with the abbreviation by LookUpState, so both strings always come from
		''' the same lookup.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="StateName", EmitDefaultValue:=False)> _
		Protected m_StateName As String

		''' <summary>
		''' Zero or less means unknown: the getter then derives the country from the state and
		''' finally falls back to 1. EmitDefaultValue is True, so a zero is still written.
		''' </summary>
		<DataField("country_id", True)> _
		<DataMember(Name:="CountryId", EmitDefaultValue:=True)> _
		Protected m_CountryId As Integer

		''' <summary>
		''' Filled by LookUpCountry. DefaultAddressDisplayName compares it with "US" to decide
		''' whether to print the country line.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="CountryAbbreviation", EmitDefaultValue:=False)> _
		Protected m_CountryAbbreviation As String

		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="CountryName", EmitDefaultValue:=False)> _
		Protected m_CountryName As String

		''' <summary>
		''' Private rather than Protected, unlike the other fields. Clear sets it True through the
		''' Changed setter.
		''' </summary>
		<DataField("changed")> _
		<DataMember(Name:="Changed", EmitDefaultValue:=False)> _
		Private m_Changed As Boolean

		''' <summary>
		''' No DataField and not initialised by the constructor. The getter and the deserialization
		''' callback turn Nothing into String.Empty.
		''' </summary>
		<DataMember(Name:="Region", EmitDefaultValue:=False)> _
		Protected m_Region As String

		<DataField("county")> _
		<DataMember(Name:="County", EmitDefaultValue:=False)> _
		Protected m_County As String

		<DataField("house_num")> _
		<DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> _
		Protected m_HouseNumber As String

		''' <summary>
		''' IsEmpty treats any value of zero or below as unset, and does the same for Longitude.
		''' </summary>
		<DataField("latitude")> _
		<DataMember(Name:="Latitude", EmitDefaultValue:=False)> _
		Protected m_Latitude As Double

		<DataField("longitude")> _
		<DataMember(Name:="Longitude", EmitDefaultValue:=False)> _
		Protected m_Longitude As Double

		<DataField("nameaddresssource_id")> _
		<DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> _
		Protected m_NameAddressSourceId As Integer

		<DataField("other")> _
		<DataMember(Name:="Other", EmitDefaultValue:=False)> _
		Protected m_Other As String

		<DataField("pobox")> _
		<DataMember(Name:="POBox", EmitDefaultValue:=False)> _
		Protected m_POBox As String

		<DataField("street_name")> _
		<DataMember(Name:="StreetName", EmitDefaultValue:=False)> _
		Protected m_StreetName As String

		<DataField("township")> _
		<DataMember(Name:="Township", EmitDefaultValue:=False)> _
		Protected m_Township As String

		''' <summary>
		''' Always holds whatever the Zip setter produced. EmitDefaultValue is True and no
		''' serialization callback nulls it, so it is written even when it holds DefaultZip.
		''' </summary>
		<DataField("zip")> _
		<DataMember(Name:="Zip", EmitDefaultValue:=True)> _
		Protected m_Zip As String

		<DataField("address_num")> _
		<DataMember(Name:="AddressNum", EmitDefaultValue:=False)> _
		Protected m_AddressNum As IdValue

		''' <summary>
		''' Each computed code from here to the municipal codes has a matching UserEntry field.
		''' Clear and ClearGeoInfo reset both halves of a pair together.
		''' </summary>
		<DataField("police_code")> _
		<DataMember(Name:="PoliceCode", EmitDefaultValue:=False)> _
		Protected m_PoliceCode As Integer

		<DataField("police_code_user_entry")> _
		<DataMember(Name:="PoliceCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_PoliceCodeUserEntry As Integer

		<DataField("fire_code")> _
		<DataMember(Name:="FireCode", EmitDefaultValue:=False)> _
		Protected m_FireCode As Integer

		<DataField("fire_code_user_entry")> _
		<DataMember(Name:="FireCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_FireCodeUserEntry As Integer

		<DataField("state_code")> _
		<DataMember(Name:="StateCode", EmitDefaultValue:=False)> _
		Protected m_StateCode As Integer

		<DataField("county_code")> _
		<DataMember(Name:="CountyCode", EmitDefaultValue:=False)> _
		Protected m_CountyCode As Integer

		<DataField("county_code_user_entry")> _
		<DataMember(Name:="CountyCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_CountyCodeUserEntry As Integer

		<DataField("county_min_tax_indicator")> _
		<DataMember(Name:="CountyMinTaxIndicator", EmitDefaultValue:=False)> _
		Protected m_CountyMinTaxIndicator As Boolean

		<DataField("city_min_tax_indicator")> _
		<DataMember(Name:="CityMinTaxIndicator", EmitDefaultValue:=False)> _
		Protected m_CityMinTaxIndicator As Boolean

		<DataField("municipal_code")> _
		<DataMember(Name:="MunicipalCode", EmitDefaultValue:=False)> _
		Protected m_MunicipalCode As Integer

		<DataField("municipal_code_user_entry")> _
		<DataMember(Name:="MunicipalCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_MunicipalCodeUserEntry As Integer

		<DataField("verified")> _
		<DataMember(Name:="Verified", EmitDefaultValue:=False)> _
		Protected m_Verified As Boolean

		<DataField("zip_verified")> _
		<DataMember(Name:="ZipVerified", EmitDefaultValue:=False)> _
		Protected m_ZipVerified As Boolean

		<DataField("attempted_verify")> _
		<DataMember(Name:="AttemptedVerify", EmitDefaultValue:=False)> _
		Protected m_AttemptedVerify As Boolean

		<DataField("windpool_id")> _
		<DataMember(Name:="WindpoolId", EmitDefaultValue:=False)> _
		Protected m_WindpoolId As Integer

		<DataField("windpool_userentry_id")> _
		<DataMember(Name:="WindpoolUserEntryId", EmitDefaultValue:=False)> _
		Protected m_WindpoolUserEntryId As Integer

		<DataField("mine_code")> _
		<DataMember(Name:="MineCode", EmitDefaultValue:=False)> _
		Protected m_MineCode As String

		<DataField("mine_proximitytype_id")> _
		<DataMember(Name:="MineProximityTypeId", EmitDefaultValue:=False)> _
		Protected m_MineProximityTypeId As Integer

		<DataField("sinkhole_proximitytype_id")> _
		<DataMember(Name:="SinkHoleProximityTypeId", EmitDefaultValue:=False)> _
		Protected m_SinkHoleProximityTypeId As Integer

		<DataField("location_quality_code")> _
		<DataMember(Name:="LocationQualityCode", EmitDefaultValue:=False)> _
		Protected m_LocationQualityCode As String

		<DataField("delivery_point_bar_code")> _
		<DataMember(Name:="DeliveryPointBarCode", EmitDefaultValue:=False)> _
		Protected m_DeliveryPointBarCode As String

		<DataField("lot_code")> _
		<DataMember(Name:="LotCode", EmitDefaultValue:=False)> _
		Protected m_LotCode As String

		<DataField("lot_number")> _
		<DataMember(Name:="LotNumber", EmitDefaultValue:=False)> _
		Protected m_LotNumber As String

		<DataField("match_code")> _
		<DataMember(Name:="MatchCode", EmitDefaultValue:=False)> _
		Protected m_MatchCode As String

		<DataField("mainland_proximitytype_id")> _
		<DataMember(Name:="MainlandProximityTypeId", EmitDefaultValue:=False)> _
		Protected m_MainlandProximityTypeId As Integer

		<DataField("stat_territory")> _
		<DataMember(Name:="StatTerritory", EmitDefaultValue:=False)> _
		Protected m_StatTerritory As Integer

		<DataField("territory_confidence_factor")> _
		<DataMember(Name:="TerritoryConfidenceFactor", EmitDefaultValue:=False)> _
		Protected m_TerritoryConfidenceFactor As Integer

		''' <summary>
		''' A string, unlike the integer territory and windpool confidence factors; ClearGeoInfo
		''' resets it to the text "0".
		''' </summary>
		<DataField("tax_confidence_factor")> _
		<DataMember(Name:="TaxConfidenceFactor", EmitDefaultValue:=False)> _
		Protected m_TaxConfidenceFactor As String

		<DataField("territorycode")> _
		<DataMember(Name:="TerritoryCode", EmitDefaultValue:=False)> _
		Protected m_TerritoryCode As Integer

		<DataField("territorycode_userentry")> _
		<DataMember(Name:="TerritoryCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_TerritoryCodeUserEntry As Integer

		<DataField("ocean_distance")> _
		<DataMember(Name:="OceanDistance", EmitDefaultValue:=False)> _
		Protected m_OceanDistance As Integer

		<DataField("ocean_local_name")> _
		<DataMember(Name:="OceanLocalName", EmitDefaultValue:=False)> _
		Protected m_OceanLocalName As String

		<DataField("ocean_name")> _
		<DataMember(Name:="OceanName", EmitDefaultValue:=False)> _
		Protected m_OceanName As String

		<DataField("ocean_lacfcc")> _
		<DataMember(Name:="OceanLacfcc", EmitDefaultValue:=False)> _
		Protected m_OceanLacfcc As String

		<DataField("waterway_lacfcc")> _
		<DataMember(Name:="WaterwayLacfcc", EmitDefaultValue:=False)> _
		Protected m_WaterwayLacfcc As String

		<DataField("waterway_local_name")> _
		<DataMember(Name:="WaterwayLocalName", EmitDefaultValue:=False)> _
		Protected m_WaterwayLocalName As String

		<DataField("waterway_name")> _
		<DataMember(Name:="WaterwayName", EmitDefaultValue:=False)> _
		Protected m_WaterwayName As String

		<DataField("waterway_distance")> _
		<DataMember(Name:="WaterwayDistance", EmitDefaultValue:=False)> _
		Protected m_WaterwayDistance As Integer

		<DataField("river_local_name")> _
		<DataMember(Name:="RiverLocalName", EmitDefaultValue:=False)> _
		Protected m_RiverLocalName As String

		<DataField("river_name")> _
		<DataMember(Name:="RiverName", EmitDefaultValue:=False)> _
		Protected m_RiverName As String

		<DataField("river_distance")> _
		<DataMember(Name:="RiverDistance", EmitDefaultValue:=False)> _
		Protected m_RiverDistance As Integer

		<DataField("river_lacfcc")> _
		<DataMember(Name:="RiverLacfcc", EmitDefaultValue:=False)> _
		Protected m_RiverLacfcc As String

		<DataField("bay_local_name")> _
		<DataMember(Name:="BayLocalName", EmitDefaultValue:=False)> _
		Protected m_BayLocalName As String

		<DataField("bay_name")> _
		<DataMember(Name:="BayName", EmitDefaultValue:=False)> _
		Protected m_BayName As String

		<DataField("bay_distance")> _
		<DataMember(Name:="BayDistance", EmitDefaultValue:=False)> _
		Protected m_BayDistance As Integer

		<DataField("bay_lacfcc")> _
		<DataMember(Name:="BayLacfcc", EmitDefaultValue:=False)> _
		Protected m_BayLacfcc As String

		<DataField("waterbody_lacfcc")> _
		<DataMember(Name:="WaterBodyLacfcc", EmitDefaultValue:=False)> _
		Protected m_WaterBodyLacfcc As String

		<DataField("waterbody_local_name")> _
		<DataMember(Name:="WaterbodyLocalName", EmitDefaultValue:=False)> _
		Protected m_WaterbodyLocalName As String

		<DataField("waterbody_name")> _
		<DataMember(Name:="WaterbodyName", EmitDefaultValue:=False)> _
		Protected m_WaterbodyName As String

		<DataField("waterbody_distance")> _
		<DataMember(Name:="WaterbodyDistance", EmitDefaultValue:=False)> _
		Protected m_WaterbodyDistance As Integer

		<DataField("windpool_confidence_factor")> _
		<DataMember(Name:="WindpoolConfidenceFactor", EmitDefaultValue:=False)> _
		Protected m_WindpoolConfidenceFactor As Integer

		<DataField("county_tax_code_user_entry")> _
		<DataMember(Name:="CountyTaxCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_CountyTaxCodeUserEntry As String

		<DataField("county_tax_code")> _
		<DataMember(Name:="CountyTaxCode", EmitDefaultValue:=False)> _
		Protected m_CountyTaxCode As String

		<DataField("city_tax_code_user_entry")> _
		<DataMember(Name:="CityTaxCodeUserEntry", EmitDefaultValue:=False)> _
		Protected m_CityTaxCodeUserEntry As String

		<DataField("city_tax_code")> _
		<DataMember(Name:="CityTaxCode", EmitDefaultValue:=False)> _
		Protected m_CityTaxCode As String

		<DataField("carrier_route")> _
		<DataMember(Name:="CarrierRoute", EmitDefaultValue:=False)> _
		Protected m_CarrierRoute As String

		<DataField("thirdparty_entity_id")> _
		<DataMember(Name:="ThirdPartyEntityId", EmitDefaultValue:=False)> _
		Protected m_ThirdPartyEntityId As Integer

		<DataField("thirdparty_group_id")> _
		<DataMember(Name:="ThirdPartyGroupId", EmitDefaultValue:=False)> _
		Protected m_ThirdPartyGroupId As Integer

		<DataField("suspenseaccount_id", True)> _
		<DataMember(Name:="SuspenseAccountId", EmitDefaultValue:=False)> _
		Protected m_SuspenseAccountId As Integer

		<DataField("bankaccount_id", True)> _
		<DataMember(Name:="BankAccountId", EmitDefaultValue:=False)> _
		Protected m_BankAccountId As Integer

		<DataField("name_id", True)> _
		<DataMember(Name:="NameId", EmitDefaultValue:=False)> _
		Protected m_NameId As IdValue

		''' <summary>
		''' No DataField attribute. It is registered as a child in Children, and its getter creates
		''' it lazily.
		''' </summary>
		<DataMember(Name:="GeocodeInfo", EmitDefaultValue:=False)> _
		Protected m_GeoCodeInfo As GeoCodeInformation

		<DataField("geo_override")> _
		<DataMember(Name:="GEOoverride", EmitDefaultValue:=False)> _
		Protected m_GEOoverride As Boolean

		<DataField("packagepart_num")> _
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		<DataField("taxcodeaddressmatchtype_id")> _
		<DataMember(Name:="TaxCodeAddressMatchTypeId", EmitDefaultValue:=False)> _
		Protected m_TaxCodeAddressMatchTypeId As Integer

		<DataField("specific_coverage_stat_territory")> _
		<DataMember(Name:="SpecificCoverageStatTerritory", EmitDefaultValue:=False)> _
		Protected m_SpecificCoverageStatTerritory As Short

		<DataField("rural_address")> _
		<DataMember(Name:="RuralAddress", EmitDefaultValue:=False)> _
		Protected m_RuralAddress As String

		<DataField("personal_mailbox")> _
		<DataMember(Name:="PersonalMailBox", EmitDefaultValue:=False)> _
		Protected m_PersonalMailbox As String

		<DataField("in_care_of")> _
		<DataMember(Name:="InCareOf", EmitDefaultValue:=False)> _
		Protected m_InCareOf As String

		<DataField("is_retain_address_ppc_lookup")> _
		<DataMember(Name:="RetainAddress", EmitDefaultValue:=False)> _
		Protected m_RetainAddress As Boolean

		''' <summary>
		''' No lazy creation here, unlike GeoCodeInfo, so the GeoTaxInfo getter can return Nothing.
		''' </summary>
		<DataMember(Name:="GeoTaxInfo", EmitDefaultValue:=False)> _
		Protected m_GeoTaxInfo As GeoTaxInfo

		<DataField("fips_code")> _
		<DataMember(Name:="FIPSCode", EmitDefaultValue:=False)> _
		Protected m_FIPSCode As String

		<DataField("verify_result_code")> _
		<DataMember(Name:="VerifyResultCode", EmitDefaultValue:=False)> _
		Protected m_VerifyResultCode As String

		''' <summary>
		''' Cache key for LookUpCountry: a CountryId that differs from this value forces a fresh
		''' CountryData lookup.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="LastLookedUpCountryId", EmitDefaultValue:=False)> _
		Protected m_LastLookedUpCountryId As Integer

		''' <summary>
		''' Cache key for LookUpState, compared with m_StateId before every state name or
		''' abbreviation read.
		''' </summary>
		<IgnoreForIsEqualTo(True)> _
		<DataMember(Name:="LastLookedUpStateId", EmitDefaultValue:=False)> _
		Protected m_LastLookedUpStateId As Integer
#End Region

		''' <summary>
		''' Fields are assigned directly rather than through the setters, so building an object
		''' makes no SetFieldValue call and no display rebuild. Region, RuralAddress,
		''' PersonalMailbox, InCareOf, FIPSCode and VerifyResultCode stay Nothing until set.
		''' </summary>
		Public Sub New()
			'overriden to set local variables to be String.Empty rather than Nothing for backwards compatibility
			m_DisplayAddress = String.Empty
			m_FormattedDisplayAddress = String.Empty
			m_ApartmentNumber = String.Empty
			m_City = String.Empty
			m_StateAbbreviation = String.Empty
			m_StateName = String.Empty
			m_CountryAbbreviation = String.Empty
			m_CountryName = String.Empty
			m_County = String.Empty
			m_HouseNumber = String.Empty
			m_Other = String.Empty
			m_POBox = String.Empty
			m_StreetName = String.Empty
			m_Township = String.Empty
			' Starting with DefaultZip rather than empty means IsZipEmpty already holds for a new
			' object and the display builders print no zip.
			m_Zip = Address.DefaultZip
			m_MineCode = String.Empty
			m_LocationQualityCode = String.Empty
			m_DeliveryPointBarCode = String.Empty
			m_LotCode = String.Empty
			m_LotNumber = String.Empty
			m_MatchCode = String.Empty
			m_TaxConfidenceFactor = String.Empty
			m_OceanLocalName = String.Empty
			m_OceanName = String.Empty
			m_OceanLacfcc = String.Empty
			m_WaterwayLacfcc = String.Empty
			m_WaterwayLocalName = String.Empty
			m_WaterwayName = String.Empty
			m_RiverLocalName = String.Empty
			m_RiverName = String.Empty
			m_RiverLacfcc = String.Empty
			m_BayLocalName = String.Empty
			m_BayName = String.Empty
			m_BayLacfcc = String.Empty
			m_WaterBodyLacfcc = String.Empty
			m_WaterbodyLocalName = String.Empty
			m_WaterbodyName = String.Empty
			m_CountyTaxCodeUserEntry = String.Empty
			m_CountyTaxCode = String.Empty
			m_CityTaxCodeUserEntry = String.Empty
			m_CityTaxCode = String.Empty
			m_CarrierRoute = String.Empty
		End Sub

		''' <summary>
		''' A new, empty address equals Nothing, or any other address that is also new and empty,
		''' whatever its remaining fields hold. Every other comparison goes to the base class.
		''' </summary>
		Public Overrides Function IsEqualTo(ByVal o As InsObject) As Boolean
			If IsNew AndAlso IsEmpty Then
				If ((o Is Nothing) OrElse _
					((o.IsNew) AndAlso (o.IsEmpty))) Then
					Return True
				End If
			End If

			Return MyBase.IsEqualTo(o)
		End Function

		''' <summary>
		''' Only the address-line fields, the state and the coordinates count. Country,
		''' RuralAddress, PersonalMailBox, InCareOf and every geocode, tax or territory value are
		''' ignored. Reads go through the trimming getters, so a HouseNumber of "  " trims to "" and
		''' counts as empty. A StateId of -1, as Clear leaves it, also counts as empty.
		''' </summary>
		Public Overrides ReadOnly Property IsEmpty() As Boolean
			Get
				Return ((String.IsNullOrEmpty(HouseNumber)) AndAlso _
						(String.IsNullOrEmpty(StreetName)) AndAlso _
						(String.IsNullOrEmpty(ApartmentNumber)) AndAlso _
						(String.IsNullOrEmpty(POBox)) AndAlso _
						(String.IsNullOrEmpty(Other)) AndAlso _
						(String.IsNullOrEmpty(City)) AndAlso _
						(Me.IsZipEmpty) AndAlso _
						(String.IsNullOrEmpty(County)) AndAlso _
						(String.IsNullOrEmpty(Township)) AndAlso _
						(StateId <= 0) AndAlso _
						(Latitude <= 0.0) AndAlso _
						(Longitude <= 0.0))
			End Get
		End Property

#Region "Public Properties"

		''' <summary>
		''' Rebuilding on every read keeps the text current even after changes that skip the
		''' rebuild, such as RuralAddress, PersonalMailBox, or fields filled by deserialization.
		''' </summary>
		Public ReadOnly Property DisplayAddress() As String
			Get
				BuildStandardDisplayAddress()
				Return m_DisplayAddress
			End Get
		End Property

		''' <summary>
		''' Uses the line-break variant of the builder; the result is cached in
		''' m_FormattedDisplayAddress only as a side effect of this read.
		''' </summary>
		Public ReadOnly Property FormattedDisplayAddress() As String
			Get
				m_FormattedDisplayAddress = BuildStandardDisplayAddress(True)
				Return m_FormattedDisplayAddress
			End Get
		End Property

		Public Property ApartmentNumber() As String
			Get
				' Trimmed on read as well as on write, so a value loaded with surrounding spaces
				' is still returned trimmed.
				If Not (String.IsNullOrEmpty(m_ApartmentNumber)) Then
					Return m_ApartmentNumber.Trim
				Else
					Return m_ApartmentNumber
				End If
			End Get
			Set(ByVal value As String)
				' Trimming before SetFieldValue means the trimmed text is what gets compared and
				' stored. Nothing and empty pass through unchanged.
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If

				SetFieldValue(Of String)(m_ApartmentNumber, value, "ApartmentNumber", True)
				' Refresh the cached display text so DisplayAddress stays consistent even if the
				' cache is read without the getter.
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property City() As String
			Get
				If Not (String.IsNullOrEmpty(m_City)) Then
					Return m_City.Trim
				Else
					Return m_City
				End If
			End Get
			Set(ByVal value As String)
				' Same trim-on-write rule as the other address-line fields; an input of "
				' Springfield " is stored as "Springfield".
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If

				SetFieldValue(Of String)(m_City, value, "City", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property AddressId() As IdValue
			Get
				' Created lazily and assigned directly, so this first read does not go through
				' SetFieldValue.
				If m_AddressId Is Nothing Then
					m_AddressId = New IdValue
				End If
				Return m_AddressId
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_AddressId, value, "AddressId", True)
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
				' The country follows the state. A positive id from CountryData is written
				' straight to m_CountryId, bypassing SetFieldValue, and only then is the display
				' rebuilt with both new values.
				Dim tempCountryId As Integer = CountryData.GetCountryIdFromStateId(value)
				If tempCountryId > 0 Then
					m_CountryId = tempCountryId
				End If
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public ReadOnly Property StateAbbreviation() As String
			Get
				' Resolves the abbreviation lazily; repeated reads hit CountryData only when the
				' state id has changed or a cached string is empty.
				LookUpState()
				Return m_StateAbbreviation
			End Get
		End Property

		Public ReadOnly Property StateName() As String
			Get
				LookUpState()
				Return m_StateName
			End Get
		End Property

		Public Property CountryId() As Integer
			Get
				' Derives the country from the current state when none is held. This write is
				' direct, so it is not routed through SetFieldValue.
				If m_CountryId <= 0 Then
					m_CountryId = CountryData.GetCountryIdFromStateId(Me.StateId)
				End If

				'Diamond defaults to country id of 1 in the database if none is provided by user
				'duplicating this setting here, otherwise maybe considered changed the first time
				'save is called.  Also would break the app that relies on country information
				'(e.g. USPS tax code look up)
				If m_CountryID <= 0 Then
					m_CountryId = 1
				End If
				Return m_CountryId
			End Get
			Set(ByVal value As Integer)
				' The value is stored as given, including the -1 that Clear uses; the getter
				' re-derives a real id on the next read.
				SetFieldValue(Of Integer)(m_CountryId, value, "CountryId", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public ReadOnly Property CountryAbbreviation() As String
			Get
				' Reads go through CountryId, so the lookup always uses the defaulted id rather
				' than a raw zero or negative field value.
				LookUpCountry()
				Return m_CountryAbbreviation
			End Get
		End Property

		Public ReadOnly Property CountryName() As String
			Get
				LookUpCountry()
				Return m_CountryName
			End Get
		End Property

		Public Property Changed() As Boolean
			Get
				Return m_Changed
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Changed, value, "Changed", True)
			End Set
		End Property

		Public Property Region() As String
			Get
				' Region is the one address string the constructor leaves as Nothing, hence the
				' coercion on read.
				If m_Region Is Nothing Then m_Region = String.Empty
				Return m_Region
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Region, value, "Region", True)
			End Set
		End Property

		Public Property County() As String
			Get
				' County and Township are trimmed on read only. Their setters do not rebuild the
				' display text because neither appears in it.
				If Not (String.IsNullOrEmpty(m_County)) Then
					Return m_County.Trim
				Else
					Return m_County
				End If
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_County, value, "County", True)
			End Set
		End Property

		Public Property HouseNumber() As String
			Get
				If Not (String.IsNullOrEmpty(m_HouseNumber)) Then
					Return m_HouseNumber.Trim
				Else
					Return m_HouseNumber
				End If
			End Get
			Set(ByVal value As String)
				' Trimmed on write so that BuildStandardAddressLine1 never doubles the separator
				' space it adds after the house number.
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If

				SetFieldValue(Of String)(m_HouseNumber, value, "HouseNumber", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property Latitude() As Double
			Get
				Return m_Latitude
			End Get
			Set(ByVal value As Double)
				SetFieldValue(Of Double)(m_Latitude, value, "Latitude", True)
			End Set
		End Property

		Public Property Longitude() As Double
			Get
				Return m_Longitude
			End Get
			Set(ByVal value As Double)
				SetFieldValue(Of Double)(m_Longitude, value, "Longitude", True)
			End Set
		End Property

		Public Property NameAddressSourceId() As Integer
			Get
				Return m_NameAddressSourceId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
			End Set
		End Property

		Public Property Other() As String
			Get
				' Other is trimmed on read but, unlike the house number and street, not on write.
				If Not (String.IsNullOrEmpty(m_Other)) Then
					Return m_Other.Trim
				Else
					Return m_Other
				End If
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Other, value, "Other", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property POBox() As String
			Get
				If Not (String.IsNullOrEmpty(m_POBox)) Then
					Return m_POBox.Trim
				Else
					Return m_POBox
				End If
			End Get
			Set(ByVal value As String)
				' Trimming here lets hasPoBoxWithNoPrefix and the builders see the same text that
				' is stored.
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If

				SetFieldValue(Of String)(m_POBox, value, "POBox", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property StreetName() As String
			Get
				If Not (String.IsNullOrEmpty(m_StreetName)) Then
					Return m_StreetName.Trim
				Else
					Return m_StreetName
				End If
			End Get
			Set(ByVal value As String)
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If

				SetFieldValue(Of String)(m_StreetName, value, "StreetName", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property Township() As String
			Get
				If Not (String.IsNullOrEmpty(m_Township)) Then
					Return m_Township.Trim
				Else
					Return m_Township
				End If

			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Township, value, "Township", True)
			End Set
		End Property

		Public Property Zip() As String
			Get
				' Nothing reads as DefaultZip, and that fallback is written back into the field.
				If m_Zip Is Nothing Then m_Zip = Address.DefaultZip
				Return m_Zip.Trim
			End Get
			Set(ByVal value As String)
				' Leading and trailing spaces are removed before any length checks, so " 12345 "
				' is treated as five characters.
				If ((Not (value Is Nothing)) AndAlso (Not (String.IsNullOrEmpty(value)))) Then
					value = value.Trim
				End If
				Dim newValue As String = value
				' CountryId is read here and may itself default from StateId or to 1. A zip set
				' before the state or country is therefore formatted for the earlier country and
				' is not reformatted when the country changes later. Country id 214 keeps the
				' input exactly as given, even Nothing or empty.
				If CountryId = 214 Then
					newValue = value
				Else
					' For every other country, Nothing or empty input becomes DefaultZip.
					If (String.IsNullOrEmpty(value)) Then
						newValue = Address.DefaultZip
					Else
						value = value.Trim
						' Country id 2: dashes are removed, and a six-character value is split
						' three and three, so "A1B2C3" or "A1B-2C3" becomes "A1B-2C3". Any other
						' length is stored without its dashes, and letter case is kept.
						If (CountryId = 2) Then
							value = value.Replace("-", String.Empty)
							If value.Length = 6 Then
								newValue = value.Substring(0, 3) & "-" & value.Substring(3)
							Else
								newValue = value
							End If
						ElseIf value.Length < 10 Then
							If value.IndexOf("-") > -1 Then
								' A dash in the wrong place is dropped first: "1234-5" becomes
								' "12345", is padded to "123450000", and ends as "12345-0000".
								If value.IndexOf("-") <> 5 Then
									newValue = value.Replace("-", "").PadRight(9, "0"c).Insert(5, "-")
								Else
									' The dash is already at index 5, so only padding is needed:
									' "12345-67" becomes "12345-6700".
									newValue = value.PadRight(10, "0"c)
								End If
							Else
								' No dash: "12345" becomes "12345-0000", and a short "123" becomes
								' "12300-0000".
								newValue = value.PadRight(9, "0"c).Insert(5, "-")
							End If
						Else
							' Ten or more characters with no dash: the first nine are kept and
							' dashed, so "1234567890" becomes "12345-6789". A value of that length
							' with a dash is stored unchanged.
							If value.IndexOf("-") = -1 Then
								newValue = value.Substring(0, 9).Insert(5, "-")
							Else
								newValue = value
							End If
						End If
					End If
				End If

				' The formatted value, not the raw input, is what SetFieldValue compares and
				' stores.
				SetFieldValue(Of String)(m_Zip, newValue, "Zip", True)
				BuildStandardDisplayAddress()
			End Set
		End Property

		Public Property AddressNum() As IdValue
			Get
				' Lazily created and assigned directly, like AddressId and NameId.
				If m_AddressNum Is Nothing Then
					m_AddressNum = New IdValue
				End If
				Return m_AddressNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_AddressNum, value, "AddressNum", True)
			End Set
		End Property

		Public Property PoliceCode() As Integer
			Get
				Return m_PoliceCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PoliceCode, value, "PoliceCode", True)
			End Set
		End Property

		Public Property PoliceCodeUserEntry() As Integer
			Get
				Return m_PoliceCodeUserEntry
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PoliceCodeUserEntry, value, "PoliceCodeUserEntry", True)
			End Set
		End Property

		Public Property FireCode() As Integer
			Get
				Return m_FireCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_FireCode, value, "FireCode", True)
			End Set
		End Property

		Public Property FireCodeUserEntry() As Integer
			Get
				Return m_FireCodeUserEntry
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_FireCodeUserEntry, value, "FireCodeUserEntry", True)
			End Set
		End Property

		Public Property StateCode() As Integer
			Get
				Return m_StateCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_StateCode, value, "StateCode", True)
			End Set
		End Property

		Public Property CountyCode() As Integer
			Get
				Return m_CountyCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CountyCode, value, "CountyCode", True)
			End Set
		End Property

		Public Property CountyCodeUserEntry() As Integer
			Get
				Return m_CountyCodeUserEntry
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CountyCodeUserEntry, value, "CountyCodeUserEntry", True)
			End Set
		End Property

		Public Property CountyMinTaxIndicator() As Boolean
			Get
				Return m_CountyMinTaxIndicator
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_CountyMinTaxIndicator, value, "CountyMinTaxIndicator", True)
			End Set
		End Property

		Public Property CityMinTaxIndicator() As Boolean
			Get
				Return m_CityMinTaxIndicator
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_CityMinTaxIndicator, value, "CityMinTaxIndicator", True)
			End Set
		End Property

		Public Property MunicipalCode() As Integer
			Get
				Return m_MunicipalCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MunicipalCode, value, "MunicipalCode", True)
			End Set
		End Property

		Public Property MunicipalCodeUserEntry() As Integer
			Get
				Return m_MunicipalCodeUserEntry
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MunicipalCodeUserEntry, value, "MunicipalCodeUserEntry", True)
			End Set
		End Property

		Public Property Verified() As Boolean
			Get
				Return m_Verified
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_Verified, value, "Verified", True)
			End Set
		End Property

		Public Property ZipVerified() As Boolean
			Get
				Return m_ZipVerified
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_ZipVerified, value, "ZipVerified", True)
			End Set
		End Property

		Public Property AttemptedVerify() As Boolean
			Get
				Return m_AttemptedVerify
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_AttemptedVerify, value, "AttemptedVerify", True)
			End Set
		End Property

		Public Property WindpoolId() As Integer
			Get
				Return m_WindpoolId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_WindpoolId, value, "WindpoolId", True)
			End Set
		End Property

		Public Property WindpoolUserEntryId() As Integer
			Get
				Return m_WindpoolUserEntryId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_WindpoolUserEntryId, value, "WindpoolUserEntryId", True)
			End Set
		End Property

		Public Property MineCode() As String
			Get
				Return m_MineCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_MineCode, value, "MineCode", True)
			End Set
		End Property

		Public Property MineProximityTypeId() As Integer
			Get
				Return m_MineProximityTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MineProximityTypeId, value, "MineProximityTypeId", True)
			End Set
		End Property

		Public Property SinkHoleProximityTypeId() As Integer
			Get
				Return m_SinkHoleProximityTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_SinkHoleProximityTypeId, value, "SinkHoleProximityTypeId", True)
			End Set
		End Property

		Public Property LocationQualityCode() As String
			Get
				Return m_LocationQualityCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_LocationQualityCode, value, "LocationQualityCode", True)
			End Set
		End Property

		Public Property DeliveryPointBarCode() As String
			Get
				Return m_DeliveryPointBarCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_DeliveryPointBarCode, value, "DeliveryPointBarCode", True)
			End Set
		End Property

		Public Property LotCode() As String
			Get
				Return m_LotCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_LotCode, value, "LotCode", True)
			End Set
		End Property

		Public Property LotNumber() As String
			Get
				Return m_LotNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_LotNumber, value, "LotNumber", True)
			End Set
		End Property

		Public Property MatchCode() As String
			Get
				Return m_MatchCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_MatchCode, value, "MatchCode", True)
			End Set
		End Property

		Public Property MainlandProximityTypeId() As Integer
			Get
				Return m_MainlandProximityTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MainlandProximityTypeId, value, "MainlandProximityTypeId", True)
			End Set
		End Property

		Public Property StatTerritory() As Integer
			Get
				Return m_StatTerritory
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_StatTerritory, value, "StatTerritory", True)
			End Set
		End Property

		Public Property TerritoryConfidenceFactor() As Integer
			Get
				Return m_TerritoryConfidenceFactor
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TerritoryConfidenceFactor, value, "TerritoryConfidenceFactor", True)
			End Set
		End Property

		Public Property TaxConfidenceFactor() As String
			Get
				Return m_TaxConfidenceFactor
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_TaxConfidenceFactor, value, "TaxConfidenceFactor", True)
			End Set
		End Property

		Public Property TerritoryCode() As Integer
			Get
				Return m_TerritoryCode
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TerritoryCode, value, "TerritoryCode", True)
			End Set
		End Property

		Public Property TerritoryCodeUserEntry() As Integer
			Get
				Return m_TerritoryCodeUserEntry
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TerritoryCodeUserEntry, value, "TerritoryCodeUserEntry", True)
			End Set
		End Property

		Public Property OceanDistance() As Integer
			Get
				Return m_OceanDistance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_OceanDistance, value, "OceanDistance", True)
			End Set
		End Property

		Public Property OceanLocalName() As String
			Get
				' In Visual Basic, = Nothing on a String is also true for "", so this turns
				' Nothing into String.Empty on read. The setter repeats the check so the field
				' never holds Nothing after a write.
				If (m_OceanLocalName = Nothing) Then m_OceanLocalName = String.Empty
				Return m_OceanLocalName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_OceanLocalName, value, "OceanLocalName", True)
				If (m_OceanLocalName = Nothing) Then m_OceanLocalName = String.Empty
			End Set
		End Property

		Public Property OceanName() As String
			Get
				Return m_OceanName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_OceanName, value, "OceanName", True)
			End Set
		End Property

		Public Property OceanLacfcc() As String
			Get
				If (m_OceanLacfcc = Nothing) Then m_OceanLacfcc = String.Empty
				Return m_OceanLacfcc
			End Get
			Set(ByVal value As String)
				' SetFieldValue may store Nothing, so the following line coerces it to
				' String.Empty, matching the getter.
				SetFieldValue(Of String)(m_OceanLacfcc, value, "OceanLacfcc", True)

				If (m_OceanLacfcc = Nothing) Then m_OceanLacfcc = String.Empty
			End Set
		End Property

		Public Property WaterwayLacfcc() As String
			Get
				If (m_WaterwayLacfcc = Nothing) Then m_WaterwayLacfcc = String.Empty
				Return m_WaterwayLacfcc
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterwayLacfcc, value, "WaterwayLacfcc", True)
				If (m_WaterwayLacfcc = Nothing) Then m_WaterwayLacfcc = String.Empty
			End Set
		End Property

		Public Property WaterwayLocalName() As String
			Get
				If (m_WaterwayLocalName = Nothing) Then m_WaterwayLocalName = String.Empty
				Return m_WaterwayLocalName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterwayLocalName, value, "WaterwayLocalName", True)
				If (m_WaterwayLocalName = Nothing) Then m_WaterwayLocalName = String.Empty
			End Set
		End Property

		Public Property WaterwayName() As String
			Get
				Return m_WaterwayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterwayName, value, "WaterwayName", True)
			End Set
		End Property

		Public Property WaterwayDistance() As Integer
			Get
				Return m_WaterwayDistance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_WaterwayDistance, value, "WaterwayDistance", True)
			End Set
		End Property

		Public Property RiverLocalName() As String
			Get
				If (m_RiverLocalName = Nothing) Then m_RiverLocalName = String.Empty
				Return m_RiverLocalName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_RiverLocalName, value, "RiverLocalName", True)
				If (m_RiverLocalName = Nothing) Then m_RiverLocalName = String.Empty
			End Set
		End Property

		Public Property RiverName() As String
			Get
				Return m_RiverName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_RiverName, value, "RiverName", True)
			End Set
		End Property

		Public Property RiverDistance() As Integer
			Get
				Return m_RiverDistance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_RiverDistance, value, "RiverDistance", True)
			End Set
		End Property

		Public Property RiverLacfcc() As String
			Get
				If (m_RiverLacfcc = Nothing) Then m_RiverLacfcc = String.Empty
				Return m_RiverLacfcc
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_RiverLacfcc, value, "RiverLacfcc", True)
				If (m_RiverLacfcc = Nothing) Then m_RiverLacfcc = String.Empty
			End Set
		End Property

		Public Property BayLocalName() As String
			Get
				If (m_BayLocalName = Nothing) Then m_BayLocalName = String.Empty
				Return m_BayLocalName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_BayLocalName, value, "BayLocalName", True)
				If (m_BayLocalName = Nothing) Then m_BayLocalName = String.Empty
			End Set
		End Property

		Public Property BayName() As String
			Get
				Return m_BayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_BayName, value, "BayName", True)
			End Set
		End Property

		Public Property BayDistance() As Integer
			Get
				Return m_BayDistance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_BayDistance, value, "BayDistance", True)
			End Set
		End Property

		Public Property BayLacfcc() As String
			Get
				If (m_BayLacfcc = Nothing) Then m_BayLacfcc = String.Empty
				Return m_BayLacfcc
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_BayLacfcc, value, "BayLacfcc", True)
				If (m_BayLacfcc = Nothing) Then m_BayLacfcc = String.Empty
			End Set
		End Property

		Public Property WaterBodyLacfcc() As String
			Get
				If (m_WaterBodyLacfcc = Nothing) Then m_WaterBodyLacfcc = String.Empty
				Return m_WaterBodyLacfcc
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterBodyLacfcc, value, "WaterBodyLacfcc", True)
				If (m_WaterBodyLacfcc = Nothing) Then m_WaterBodyLacfcc = String.Empty
			End Set
		End Property

		Public Property WaterBodyLocalName() As String
			Get
				If (m_WaterbodyLocalName = Nothing) Then m_WaterbodyLocalName = String.Empty
				Return m_WaterbodyLocalName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterbodyLocalName, value, "WaterBodyLocalName", True)
				If (m_WaterbodyLocalName = Nothing) Then m_WaterbodyLocalName = String.Empty
			End Set
		End Property

		Public Property WaterBodyName() As String
			Get
				' The water-body name is coerced to String.Empty like the local names, whereas
				' OceanName, WaterwayName, RiverName and BayName are returned as stored.
				If (m_WaterbodyName = Nothing) Then m_WaterbodyName = String.Empty
				Return m_WaterbodyName
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_WaterbodyName, value, "WaterBodyName", True)
				If (m_WaterbodyName = Nothing) Then m_WaterbodyName = String.Empty
			End Set
		End Property

		Public Property WaterBodyDistance() As Integer
			Get
				Return m_WaterbodyDistance
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_WaterbodyDistance, value, "WaterBodyDistance", True)
			End Set
		End Property

		Public Property WindpoolConfidenceFactor() As Integer
			Get
				Return m_WindpoolConfidenceFactor
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_WindpoolConfidenceFactor, value, "WindpoolConfidenceFactor", True)
			End Set
		End Property

		Public Property CountyTaxCodeUserEntry() As String
			Get
				Return m_CountyTaxCodeUserEntry
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CountyTaxCodeUserEntry, value, "CountyTaxCodeUserEntry", True)
			End Set
		End Property

		Public Property CountyTaxCode() As String
			Get
				Return m_CountyTaxCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CountyTaxCode, value, "CountyTaxCode", True)
			End Set
		End Property

		Public Property CityTaxCodeUserEntry() As String
			Get
				Return m_CityTaxCodeUserEntry
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CityTaxCodeUserEntry, value, "CityTaxCodeUserEntry", True)
			End Set
		End Property

		Public Property CityTaxCode() As String
			Get
				Return m_CityTaxCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CityTaxCode, value, "CityTaxCode", True)
			End Set
		End Property

		Public Property CarrierRoute() As String
			Get
				Return m_CarrierRoute
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_CarrierRoute, value, "CarrierRoute", True)
			End Set
		End Property

		Public Property ThirdPartyEntityId() As Integer
			Get
				Return m_ThirdPartyEntityId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ThirdPartyEntityId, value, "ThirdPartyEntityId", True)
			End Set
		End Property

		Public Property ThirdPartyGroupId() As Integer
			Get
				Return m_ThirdPartyGroupId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ThirdPartyGroupId, value, "ThirdPartyGroupId", True)
			End Set
		End Property

		Public Property SuspenseAccountId() As Integer
			Get
				Return m_SuspenseAccountId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_SuspenseAccountId, value, "SuspenseAccountId", True)
			End Set
		End Property

		Public Property BankAccountId() As Integer
			Get
				Return m_BankAccountId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_BankAccountId, value, "BankAccountId", True)
			End Set
		End Property

		Public Property NameId() As IdValue
			Get
				If m_NameId Is Nothing Then
					m_NameId = New IdValue
				End If
				Return m_NameId
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_NameId, value, "NameId", True)
			End Set
		End Property

		Public Property GeoCodeInfo() As GeoCodeInformation
			Get
				If (m_GeoCodeInfo Is Nothing) Then
					m_GeoCodeInfo = New GeoCodeInformation
					' The new object's change state is cleared at once, so merely reading the
					' property does not leave a freshly created child marked as changed.
					m_GeoCodeInfo.ResetIsChanged()
				End If

				Return m_GeoCodeInfo
			End Get
			Set(ByVal value As GeoCodeInformation)
				SetFieldValue(Of GeoCodeInformation)(m_GeoCodeInfo, value, "GeoCodeInfo", False)
			End Set
		End Property

		Public Property GEOoverride() As Boolean
			Get
				Return m_GEOoverride
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_GEOoverride, value, "GEOoverride", True)
			End Set
		End Property

		''' <summary>
		''' A data member without a DataField attribute, held as a child collection through
		''' Children.
		''' </summary>
		<DataMember(Name:="BiPerilInfo", EmitDefaultValue:=False)>
		Protected m_BiPerilInfo As InsCollection(Of AddressPerilInfo)

		Public Property BiPerilInfo() As InsCollection(Of AddressPerilInfo)
			Get
				' Lazily creates an empty collection so callers can add to it without a null
				' check.
				If m_BiPerilInfo Is Nothing Then m_BiPerilInfo = New InsCollection(Of AddressPerilInfo)
				Return m_BiPerilInfo
			End Get
			Set(ByVal value As InsCollection(Of AddressPerilInfo))
				'No IsChanged below as the field on the object - this information
				'is retrieved through a service.
				m_BiPerilInfo = value
			End Set
		End Property


		Public Property PackagePartNum() As Integer
			Get
				Return m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		''' <summary>
		''' The only member in this class bound to ITaxCodeAddress.
		''' </summary>
		Public Property TaxCodeAddressMatchTypeId() As Integer Implements ITaxCodeAddress.TaxCodeAddressMatchTypeId
			Get
				Return m_TaxCodeAddressMatchTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TaxCodeAddressMatchTypeId, value, "TaxCodeAddressMatchTypeId", True)
			End Set
		End Property

		Public Property SpecificCoverageStatTerritory() As Short
			Get
				Return m_SpecificCoverageStatTerritory
			End Get
			Set(ByVal value As Short)
				SetFieldValue(Of Short)(m_SpecificCoverageStatTerritory, value, "SpecificCoverageStatTerritory", True)
			End Set
		End Property

		''' <summary>
		''' Multi-line text built independently of BuildStandardDisplayAddress. Parts are trimmed, a
		''' line break goes only after non-blank content, and the country line is chosen by
		''' abbreviation. Example: house "12", street "Main St", PO box "45", city "Springfield",
		''' state "AB", zip "12345-6789", country "US". The lines are "12 Main St ", then "PO Box
		''' 45", then "Springfield, AB  12345-6789", with no country line.
		''' </summary>
		Public ReadOnly Property DefaultAddressDisplayName() As String
			Get
				Dim state = StateAbbreviation
				Dim displayString = New StringBuilder()
				' A state counts only when one was found and is neither "CW" nor "NA"; otherwise
				' neither the state nor its leading comma is printed.
				Dim isUsaMatch = Not String.IsNullOrEmpty(state) AndAlso state <> "CW" AndAlso state <> "NA"
				displayString.Append(BuildStandardAddressLine1())

				If Not String.IsNullOrEmpty(POBox) AndAlso POBox.Trim.Length > 0 Then
					' The PO box goes on its own line only if line one produced something
					' non-blank.
					If Not String.IsNullOrEmpty(displayString.ToString.Trim) Then
						displayString.Append(Environment.NewLine)
					End If
					' The prefix is added only when the box text lacks one of the recognised
					' prefixes, so "45" prints as "PO Box 45".
					If hasPoBoxWithNoPrefix() Then
						displayString.Append("PO Box " & POBox.Trim)
					Else
						displayString.Append(POBox.Trim)
					End If
				End If
				If Not String.IsNullOrEmpty(PersonalMailBox) AndAlso PersonalMailBox.Trim.Length > 0 Then
					' The personal mailbox is appended straight after the PO box with no line
					' break, followed by a space.
					displayString.Append(PersonalMailBox.Trim)
					displayString.Append(" ")
				End If
				If Not String.IsNullOrEmpty(displayString.ToString.Trim()) Then
					displayString.Append(Environment.NewLine)
				End If
				If Not String.IsNullOrEmpty(City) AndAlso City.Trim.Length > 0 Then
					displayString.Append(City.Trim)
					If isUsaMatch Then
						displayString.Append(", ")
					End If
				End If

				If isUsaMatch Then
					displayString.Append(StateAbbreviation)
				End If
				' Two spaces separate the city and state from the zip. They are added whenever a
				' city or a usable state is present, even if no zip follows.
				If Not String.IsNullOrEmpty(City) AndAlso City.Trim.Length > 0 OrElse isUsaMatch Then
					displayString.Append("  ")
				End If
				' DefaultZip and DefaultCanadianZip are hidden, so a row with no real zip shows no
				' zip at all.
				If Not String.IsNullOrEmpty(Zip) AndAlso Zip <> DefaultZip AndAlso Zip <> DefaultCanadianZip Then
					displayString.Append(Zip.Trim)
				End If
				If Not String.IsNullOrEmpty(displayString.ToString().Trim()) Then
					displayString.Append(Environment.NewLine)
				End If
				' The country line is decided by abbreviation here, whereas
				' BuildStandardDisplayAddress compares the full country name.
				If CountryId > -1 AndAlso CountryAbbreviation <> "US" Then
					displayString.Append(CountryName)
				End If

				' Trim removes only the outer spaces and line breaks; the space left inside line
				' one stays.
				Return displayString.ToString.Trim()
			End Get
		End Property

		Public Property RuralAddress() As String
			Get
				Return m_RuralAddress
			End Get
			Set(ByVal value As String)
				' This setter does not rebuild the display text, although
				' BuildStandardAddressLine1 includes the rural address; DisplayAddress catches up
				' on its next read.
				SetFieldValue(Of String)(m_RuralAddress, value, "RuralAddress", True)
			End Set
		End Property

		Public Property PersonalMailBox() As String
			Get
				Return m_PersonalMailbox
			End Get
			Set(ByVal value As String)
				' Like RuralAddress, this setter skips the display rebuild, even though both
				' builders print the mailbox.
				SetFieldValue(Of String)(m_PersonalMailbox, value, "PersonalMailBox", True)
			End Set
		End Property

		Public Property InCareOf() As String
			Get
				Return m_InCareOf
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_InCareOf, value, "InCareOf", True)
			End Set
		End Property

		Public Property RetainAddress() As Boolean
			Get
				Return m_RetainAddress
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_RetainAddress, value, "RetainAddress", True)
			End Set
		End Property

		Public Property GeoTaxInfo() As GeoTaxInfo
			Get
				Return m_GeoTaxInfo
			End Get
			Set(ByVal value As GeoTaxInfo)
				SetFieldValue(Of GeoTaxInfo)(m_GeoTaxInfo, value, "GeoTaxInfo", True)
			End Set
		End Property

		Public Property FIPSCode() As String
			Get
				Return m_FIPSCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_FIPSCode, value, "FIPSCode", True)
			End Set
		End Property

		Public Property VerifyResultCode() As String
			Get
				Return m_VerifyResultCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_VerifyResultCode, value, "VerifyResultCode", True)
			End Set
		End Property
#End Region

		''' <summary>
		''' Refreshes only the single-line cache; the address-line setters call it after each
		''' change.
		''' </summary>
		Private Sub BuildStandardDisplayAddress()
			m_DisplayAddress = BuildStandardDisplayAddress(False)
		End Sub

		''' <summary>
		''' Parts are concatenated with spaces, and line breaks are added only when
		''' formatWithNewLineCharacters is True. Example: house "12", street "Main St", city
		''' "Springfield", state "AB", zip "12345-6789". The pieces "12 Main St " + "Springfield" +
		''' ", AB" + "  " + "12345-6789 " trim to "12 Main St Springfield, AB  12345-6789". Any
		''' country name other than "United States of America" follows the zip.
		''' </summary>
		Private Function BuildStandardDisplayAddress(ByVal formatWithNewLineCharacters As Boolean) As String
			Dim state = StateAbbreviation
			Dim displayString = New StringBuilder()
			' Same state rule as DefaultAddressDisplayName: a missing abbreviation, "CW" or "NA"
			' suppresses both the state and the comma after the city.
			Dim isUsaMatch = Not String.IsNullOrEmpty(state) AndAlso state <> "CW" AndAlso state <> "NA"
			displayString.Append(BuildStandardAddressLine1())

			If Not String.IsNullOrEmpty(POBox) Then
				' With line breaks requested, the PO box starts a new line only when line one
				' produced something.
				If formatWithNewLineCharacters AndAlso displayString.Length > 0 Then
					displayString.Append(Environment.NewLine)
				End If
				' The PO box is appended as the getter returns it, trimmed, and is followed by a
				' space.
				If hasPoBoxWithNoPrefix() Then
					displayString.Append("PO Box ").Append(POBox).Append(" ")
				Else
					displayString.Append(POBox).Append(" ")
				End If
			End If
			If Not String.IsNullOrEmpty(PersonalMailBox) AndAlso PersonalMailBox.Trim.Length > 0 Then
				displayString.Append(PersonalMailBox.Trim)
				displayString.Append(" ")
			End If
			' With line breaks requested, the city line starts on a new line, as long as the
			' earlier parts produced any text.
			If formatWithNewLineCharacters AndAlso displayString.Length > 0 Then
				displayString.Append(Environment.NewLine)
			End If
			' City follows directly after the trailing space the earlier parts leave; there is no
			' separate separator.
			displayString.Append(City)

			If Not String.IsNullOrEmpty(City) AndAlso isUsaMatch Then
				displayString.Append(", ")
			End If
			If isUsaMatch Then
				displayString.Append(state)
			End If
			' The double space before the zip appears whenever a city or usable state exists, even
			' when no zip follows; the final Trim removes it at the end.
			If Not String.IsNullOrEmpty(City) OrElse isUsaMatch Then
				displayString.Append("  ")
			End If
			' The placeholder zips are compared exactly and suppressed.
			If Not String.IsNullOrEmpty(Zip) AndAlso Zip <> DefaultZip AndAlso Zip <> DefaultCanadianZip Then
				displayString.Append(Zip).Append(" ")
			End If

			If formatWithNewLineCharacters AndAlso displayString.Length > 0 Then
				displayString.Append(Environment.NewLine)
			End If

			' The country is shown unless it is empty or exactly "United States of America"; the
			' comparison is by name, so reading CountryName may trigger a country lookup.
			If Not String.IsNullOrEmpty(CountryName) AndAlso CountryName <> "United States of America" Then
				displayString.Append(CountryName)
			End If
			' Trim strips only the outer spaces and line breaks; the separators between parts
			' remain.
			Return displayString.ToString.Trim()
		End Function

		''' <summary>
		''' Appends house number, street, rural address, apartment and other in that order, each
		''' followed by one space. The result ends with a space whenever anything was added: "12",
		''' "Main St" and "Apt 4" give "12 Main St Apt 4 ". Callers trim only the final text.
		''' </summary>
		Private Function BuildStandardAddressLine1() As String
			Dim addressLine1 = New StringBuilder()
			If Not (String.IsNullOrEmpty(HouseNumber)) Then
				addressLine1.Append(HouseNumber)
				addressLine1.Append(" ")
			End If
			If Not (String.IsNullOrEmpty(StreetName)) Then
				addressLine1.Append(StreetName)
				addressLine1.Append(" ")
			End If
			If Not String.IsNullOrEmpty(RuralAddress) AndAlso RuralAddress.Trim.Length > 0 Then
				addressLine1.Append(RuralAddress.Trim)
				addressLine1.Append(" ")
			End If
			If Not (String.IsNullOrEmpty(ApartmentNumber)) Then
				addressLine1.Append(ApartmentNumber)
				addressLine1.Append(" ")
			End If
			If Not (String.IsNullOrEmpty(Other)) Then
				addressLine1.Append(Other)
				addressLine1.Append(" ")
			End If
			Return addressLine1.ToString()
		End Function

		Private Sub LookUpCountry()
			' A lookup repeats when the country id differs from the last one looked up or when
			' either cached string is empty. An id that CountryData does not resolve is therefore
			' retried on every read.
			If (m_LastLookedUpCountryId <> CountryId) OrElse (String.IsNullOrEmpty(m_CountryAbbreviation)) OrElse (String.IsNullOrEmpty(m_CountryName)) Then
				m_CountryName = String.Empty
				m_CountryAbbreviation = String.Empty

				If CountryId >= 0 Then
					' CountryData returns Object here, which is cast to CountryInfo. A Nothing
					' result leaves both strings empty, and the id is still recorded below.
					Dim c As Object = CountryData.GetCountryData(CountryId)
					If (c IsNot Nothing) Then
						Dim county As CountryInfo = DirectCast(c, CountryInfo)
						m_CountryName = county.CountryName
						m_CountryAbbreviation = county.CountryAbbr
					End If
				End If
				m_LastLookedUpCountryId = CountryId
			End If
		End Sub

		Private Sub LookUpState()

			' The cache key is the state id alone; CountryId is passed to CountryData only when a
			' lookup actually runs.
			If (m_LastLookedUpStateId <> m_StateId) OrElse (String.IsNullOrEmpty(m_StateAbbreviation)) OrElse (String.IsNullOrEmpty(m_StateName)) Then
				m_StateName = String.Empty
				m_StateAbbreviation = String.Empty

				' Negative ids, such as the -1 from Clear, skip CountryData and leave both strings
				' empty; the id is still recorded.
				If m_StateId >= 0 Then
					Dim s As StateInfo = CountryData.GetStateData(CountryId, StateId)
					If (s IsNot Nothing) Then
						m_StateName = s.StateName
						m_StateAbbreviation = s.State
					End If
				End If
				m_LastLookedUpStateId = m_StateId
			End If
		End Sub

		''' <summary>
		''' Returns True for Nothing, empty, DefaultZip or DefaultCanadianZip, the latter also in
		''' the dashed form "A0A-0A0" that the setter stores. Any other value falls through to the
		''' Function's default return value, False.
		''' </summary>
		Private Function IsZipEmpty() As Boolean
			If (String.IsNullOrEmpty(Zip)) Then
				Return True
			End If

			If ((Not (String.IsNullOrEmpty(Zip))) AndAlso _
				((Zip = DefaultZip) OrElse _
				 (Zip.Replace("-", " ") = DefaultCanadianZip))) Then

				Return True
			End If
		End Function

		''' <summary>
		''' Shared helper taking the State enum. It converts the enum to its integer id and
		''' delegates, so it needs no Address instance.
		''' </summary>
		Public Shared Function GetCountryIdFromStateId(ByVal stateId As Enums.State) As Integer
			Return CountryData.GetCountryIdFromStateId(CType(stateId, Integer))
		End Function

		''' <summary>
		''' Everything is reset through the public setters, so each change goes through
		''' SetFieldValue and the display text is rebuilt after each address-line field. Code fields
		''' get -1, the verification flags become False, and Changed is set True explicitly.
		''' </summary>
		Public Sub Clear()
			Me.HouseNumber = String.Empty
			Me.ApartmentNumber = String.Empty
			Me.City = String.Empty
			' The -1 is not what later reads see: the CountryId getter re-derives the country from
			' the state and otherwise falls back to 1.
			Me.CountryId = -1
			Me.County = String.Empty
			Me.CountyCode = -1
			Me.CountyCodeUserEntry = -1
			Me.FireCode = -1
			Me.FireCodeUserEntry = -1
			Me.HouseNumber = String.Empty
			Me.MunicipalCode = -1
			Me.MunicipalCodeUserEntry = -1
			Me.Other = String.Empty
			Me.POBox = String.Empty
			Me.PoliceCode = -1
			Me.PoliceCodeUserEntry = -1
			Me.Region = String.Empty
			Me.StateCode = -1
			' StateId is set after CountryId. Its setter replaces the country only if CountryData
			' returns a positive id for state -1.
			Me.StateId = -1
			Me.StreetName = String.Empty
			Me.Township = String.Empty
			Me.Verified = False
			Me.AttemptedVerify = False
			Me.ZipVerified = False
			' Zip is set last, so it is formatted for whatever country is in force by then.
			' DefaultZip passes through unchanged for most countries because it already has ten
			' characters and a dash. Country id 2 removes the dash and stores the nine remaining
			' characters.
			Me.Zip = Address.DefaultZip
			Me.Changed = True
			Me.VerifyResultCode = String.Empty
		End Sub

		Public Overrides Function ToString() As String
			' Goes through the DisplayAddress getter, so each call rebuilds the single-line text.
			Return DisplayAddress
		End Function

		''' <summary>
		''' Resets the lookup results through their setters, so SetFieldValue tracks each reset.
		''' Windpool ids, proximity types and the state, county and municipal codes go to -1.
		''' Distances, territory, police and fire codes go to 0, and TaxConfidenceFactor becomes the
		''' string "0". The method is Overridable, so a derived class can extend the reset.
		''' </summary>
		Public Overridable Sub ClearGeoInfo()
			TerritoryCode = 0
			TerritoryCodeUserEntry = 0
			TerritoryConfidenceFactor = 0
			WindpoolId = -1
			WindpoolUserEntryId = -1
			WindpoolConfidenceFactor = 0
			MainlandProximityTypeId = -1
			OceanName = ""
			OceanDistance = 0
			BayName = ""
			BayDistance = 0
			WaterwayName = ""
			WaterwayDistance = 0
			RiverName = ""
			RiverDistance = 0
			StateCode = -1
			CountyCode = -1
			CountyCodeUserEntry = -1
			MunicipalCode = -1
			MunicipalCodeUserEntry = -1
			CityTaxCode = ""
			CityTaxCodeUserEntry = ""
			CityMinTaxIndicator = False
			CountyTaxCode = ""
			CountyTaxCodeUserEntry = ""
			CountyMinTaxIndicator = False
			PoliceCode = 0
			PoliceCodeUserEntry = 0
			FireCode = 0
			FireCodeUserEntry = 0
			TaxConfidenceFactor = "0"
			SinkHoleProximityTypeId = -1
			MineCode = ""
			MineProximityTypeId = -1
			StatTerritory = 0
		End Sub

		''' <summary>
		''' Returns True only when a PO box is present and does not already start with one of the
		''' listed prefixes, checked case-insensitively after trimming. The display builders then
		''' add "PO Box " in front. Example: "45" gives True and shows as "PO Box 45", while "p.o.
		''' box 45" gives False and is shown as typed.
		''' </summary>
		Public Function hasPoBoxWithNoPrefix() As Boolean
			If (Not String.IsNullOrEmpty(POBox)) Then
				If ((POBox.Trim.ToUpper.StartsWith("PO BOX")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("POBOX")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("POST OFFICE")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("P.O. BOX")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("P O BOX")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("P. O.  BOX")) OrElse _
					(POBox.Trim.ToUpper.StartsWith("P.O. BOX"))) OrElse
				(POBox.Trim.ToUpper.StartsWith("PO DRAWER")) Then
					Return False
				End If
				Return True
			Else
				Return False
			End If
		End Function

		''' <summary>
		''' Returns the leading part of the stored zip as the Zip setter formats it. "12345-6789"
		''' gives "12345", and for country id 2 "A1B-2C3" gives "A1B".
		''' </summary>
		Public Function GetZip() As String
			Dim zipCode As String = String.Empty

			If CountryId = 2 Then
				'If length is less the 3, then we would like to display it (potential validation error to be fixed by user) 
				If Not (Zip.Count < 3) Then
					zipCode = Zip.Substring(0, 3)
				End If
			ElseIf CountryId = 214 Then
				' Country id 214 stores its zip unformatted, so the whole value is returned.
				zipCode = Zip
			Else
				'If length is less the 5, then we would like to display it (potential validation error to be fixed by user) 
				If Not (Zip.Count < 5) Then
					' Only the five characters before the dash are taken; a zip shorter than five
					' gives String.Empty.
					zipCode = Zip.Substring(0, 5)
				End If
			End If

			Return zipCode
		End Function

		''' <summary>
		''' Returns the part after the dash of a zip stored by the Zip setter, or String.Empty when
		''' the stored value is too short to contain one.
		''' </summary>
		Public Function GetZipPlus4() As String
			Dim plus4 As String = String.Empty

			If CountryId = 2 Then
				If Not (Zip.Count < 7) Then
					' Skips the dash at index 3, so "A1B-2C3" gives "2C3".
					plus4 = Zip.Substring(4, 3)
				End If
			ElseIf CountryId = 214 Then
				' For country id 214, GetZip and GetZipPlus4 both return the entire zip.
				plus4 = Zip
			Else
				If Not (Zip.Count < 10) Then
					' Skips the dash at index 5: "12345-6789" gives "6789", and anything shorter
					' than ten characters gives String.Empty.
					plus4 = Zip.Substring(6, 4)
				End If
			End If

			Return plus4
		End Function

		''' <summary>
		''' NonSerialized, so after deserialization the registry is rebuilt on first access.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of Address)
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					' Chains onto the base class registry, then adds the three child objects by
					' name, each with a getter and a setter lambda. Reading a child through the
					' getter lambda creates GeoCodeInfo and BiPerilInfo lazily, as their
					' properties do.
					m_Children = New Children(Of Address)(MyBase.Children)
					m_Children.Add(Of GeoCodeInformation)("GeoCodeInfo", Function(x) x.GeoCodeInfo, Sub(x, y) x.GeoCodeInfo = y)
					m_Children.Add(Of InsCollection(Of AddressPerilInfo))("BiPerilInfo", Function(x) x.BiPerilInfo, Sub(x, y) x.BiPerilInfo = y)
					m_Children.Add(Of GeoTaxInfo)("GeoTaxInfo", Function(x) x.GeoTaxInfo, Sub(x, y) x.GeoTaxInfo = y)
				End If

				Return m_Children
			End Get
		End Property
		''' <summary>
		''' Runs just before serialization. Empty or whitespace-only strings become Nothing, so
		''' EmitDefaultValue:=False leaves them out of the output. m_Zip is not in the list, so it
		''' is always written.
		''' </summary>
		<OnSerializing> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' The display caches are serialized as they stand. DisplayAddress rebuilds on read
			' anyway, so a stale cache only shows in the raw data.
			If String.IsNullOrWhiteSpace(m_DisplayAddress) Then
				m_DisplayAddress = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_FormattedDisplayAddress) Then
				m_FormattedDisplayAddress = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_ApartmentNumber) Then
				m_ApartmentNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_City) Then
				m_City = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then
				m_StateAbbreviation = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_StateName) Then
				m_StateName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CountryAbbreviation) Then
				m_CountryAbbreviation = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CountryName) Then
				m_CountryName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Region) Then
				m_Region = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_County) Then
				m_County = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_HouseNumber) Then
				m_HouseNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Other) Then
				m_Other = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_POBox) Then
				m_POBox = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_StreetName) Then
				m_StreetName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Township) Then
				m_Township = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_MineCode) Then
				m_MineCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_LocationQualityCode) Then
				m_LocationQualityCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_DeliveryPointBarCode) Then
				m_DeliveryPointBarCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_LotCode) Then
				m_LotCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_LotNumber) Then
				m_LotNumber = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_MatchCode) Then
				m_MatchCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_TaxConfidenceFactor) Then
				m_TaxConfidenceFactor = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_OceanLocalName) Then
				m_OceanLocalName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_OceanName) Then
				m_OceanName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_OceanLacfcc) Then
				m_OceanLacfcc = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterwayLacfcc) Then
				m_WaterwayLacfcc = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterwayLocalName) Then
				m_WaterwayLocalName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterwayName) Then
				m_WaterwayName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RiverLocalName) Then
				m_RiverLocalName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RiverName) Then
				m_RiverName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RiverLacfcc) Then
				m_RiverLacfcc = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_BayLocalName) Then
				m_BayLocalName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_BayName) Then
				m_BayName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_BayLacfcc) Then
				m_BayLacfcc = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterBodyLacfcc) Then
				m_WaterBodyLacfcc = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterbodyLocalName) Then
				m_WaterbodyLocalName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_WaterbodyName) Then
				m_WaterbodyName = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CountyTaxCodeUserEntry) Then
				m_CountyTaxCodeUserEntry = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CountyTaxCode) Then
				m_CountyTaxCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CityTaxCodeUserEntry) Then
				m_CityTaxCodeUserEntry = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CityTaxCode) Then
				m_CityTaxCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_CarrierRoute) Then
				m_CarrierRoute = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_RuralAddress) Then
				m_RuralAddress = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_PersonalMailbox) Then
				m_PersonalMailbox = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_InCareOf) Then
				m_InCareOf = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_VerifyResultCode) Then
				m_VerifyResultCode = Nothing
			End If
		End Sub

		''' <summary>
		''' Runs after serialization and puts String.Empty back into every field that is still
		''' Nothing. A value that held only spaces therefore comes back as String.Empty rather than
		''' its original spaces, and a field that was Nothing before serializing also ends up as
		''' String.Empty.
		''' </summary>
		<OnSerialized> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_DisplayAddress Is Nothing Then
				m_DisplayAddress = String.Empty
			End If
			If m_FormattedDisplayAddress Is Nothing Then
				m_FormattedDisplayAddress = String.Empty
			End If
			If m_ApartmentNumber Is Nothing Then
				m_ApartmentNumber = String.Empty
			End If
			If m_City Is Nothing Then
				m_City = String.Empty
			End If
			If m_StateAbbreviation Is Nothing Then
				m_StateAbbreviation = String.Empty
			End If
			If m_StateName Is Nothing Then
				m_StateName = String.Empty
			End If
			If m_CountryAbbreviation Is Nothing Then
				m_CountryAbbreviation = String.Empty
			End If
			If m_CountryName Is Nothing Then
				m_CountryName = String.Empty
			End If
			If m_Region Is Nothing Then
				m_Region = String.Empty
			End If
			If m_County Is Nothing Then
				m_County = String.Empty
			End If
			If m_HouseNumber Is Nothing Then
				m_HouseNumber = String.Empty
			End If
			If m_Other Is Nothing Then
				m_Other = String.Empty
			End If
			If m_POBox Is Nothing Then
				m_POBox = String.Empty
			End If
			If m_StreetName Is Nothing Then
				m_StreetName = String.Empty
			End If
			If m_Township Is Nothing Then
				m_Township = String.Empty
			End If
			If m_MineCode Is Nothing Then
				m_MineCode = String.Empty
			End If
			If m_LocationQualityCode Is Nothing Then
				m_LocationQualityCode = String.Empty
			End If
			If m_DeliveryPointBarCode Is Nothing Then
				m_DeliveryPointBarCode = String.Empty
			End If
			If m_LotCode Is Nothing Then
				m_LotCode = String.Empty
			End If
			If m_LotNumber Is Nothing Then
				m_LotNumber = String.Empty
			End If
			If m_MatchCode Is Nothing Then
				m_MatchCode = String.Empty
			End If
			If m_TaxConfidenceFactor Is Nothing Then
				m_TaxConfidenceFactor = String.Empty
			End If
			If m_OceanLocalName Is Nothing Then
				m_OceanLocalName = String.Empty
			End If
			If m_OceanName Is Nothing Then
				m_OceanName = String.Empty
			End If
			If m_OceanLacfcc Is Nothing Then
				m_OceanLacfcc = String.Empty
			End If
			If m_WaterwayLacfcc Is Nothing Then
				m_WaterwayLacfcc = String.Empty
			End If
			If m_WaterwayLocalName Is Nothing Then
				m_WaterwayLocalName = String.Empty
			End If
			If m_WaterwayName Is Nothing Then
				m_WaterwayName = String.Empty
			End If
			If m_RiverLocalName Is Nothing Then
				m_RiverLocalName = String.Empty
			End If
			If m_RiverName Is Nothing Then
				m_RiverName = String.Empty
			End If
			If m_RiverLacfcc Is Nothing Then
				m_RiverLacfcc = String.Empty
			End If
			If m_BayLocalName Is Nothing Then
				m_BayLocalName = String.Empty
			End If
			If m_BayName Is Nothing Then
				m_BayName = String.Empty
			End If
			If m_BayLacfcc Is Nothing Then
				m_BayLacfcc = String.Empty
			End If
			If m_WaterBodyLacfcc Is Nothing Then
				m_WaterBodyLacfcc = String.Empty
			End If
			If m_WaterbodyLocalName Is Nothing Then
				m_WaterbodyLocalName = String.Empty
			End If
			If m_WaterbodyName Is Nothing Then
				m_WaterbodyName = String.Empty
			End If
			If m_CountyTaxCodeUserEntry Is Nothing Then
				m_CountyTaxCodeUserEntry = String.Empty
			End If
			If m_CountyTaxCode Is Nothing Then
				m_CountyTaxCode = String.Empty
			End If
			If m_CityTaxCodeUserEntry Is Nothing Then
				m_CityTaxCodeUserEntry = String.Empty
			End If
			If m_CityTaxCode Is Nothing Then
				m_CityTaxCode = String.Empty
			End If
			If m_CarrierRoute Is Nothing Then
				m_CarrierRoute = String.Empty
			End If
			If m_RuralAddress Is Nothing Then
				m_RuralAddress = String.Empty
			End If
			If m_PersonalMailbox Is Nothing Then
				m_PersonalMailbox = String.Empty
			End If
			If m_InCareOf Is Nothing Then
				m_InCareOf = String.Empty
			End If
			If m_VerifyResultCode Is Nothing Then
				m_VerifyResultCode = String.Empty
			End If
		End Sub

		''' <summary>
		''' The data contract serializer does not run the constructor, and members absent from the
		''' incoming data stay Nothing. This restores the empty-string defaults, and also gives
		''' Region, RuralAddress, PersonalMailbox, InCareOf and VerifyResultCode String.Empty, which
		''' the constructor leaves as Nothing.
		''' </summary>
		<OnDeserialized> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_DisplayAddress Is Nothing Then
				m_DisplayAddress = String.Empty
			End If
			' The display caches come back as serialized text; the getters rebuild them, so they
			' need no recomputation here.
			If m_FormattedDisplayAddress Is Nothing Then
				m_FormattedDisplayAddress = String.Empty
			End If
			If m_ApartmentNumber Is Nothing Then
				m_ApartmentNumber = String.Empty
			End If
			If m_City Is Nothing Then
				m_City = String.Empty
			End If
			If m_StateAbbreviation Is Nothing Then
				m_StateAbbreviation = String.Empty
			End If
			If m_StateName Is Nothing Then
				m_StateName = String.Empty
			End If
			If m_CountryAbbreviation Is Nothing Then
				m_CountryAbbreviation = String.Empty
			End If
			If m_CountryName Is Nothing Then
				m_CountryName = String.Empty
			End If
			If m_Region Is Nothing Then
				m_Region = String.Empty
			End If
			If m_County Is Nothing Then
				m_County = String.Empty
			End If
			If m_HouseNumber Is Nothing Then
				m_HouseNumber = String.Empty
			End If
			If m_Other Is Nothing Then
				m_Other = String.Empty
			End If
			If m_POBox Is Nothing Then
				m_POBox = String.Empty
			End If
			If m_StreetName Is Nothing Then
				m_StreetName = String.Empty
			End If
			If m_Township Is Nothing Then
				m_Township = String.Empty
			End If
			If m_MineCode Is Nothing Then
				m_MineCode = String.Empty
			End If
			If m_LocationQualityCode Is Nothing Then
				m_LocationQualityCode = String.Empty
			End If
			If m_DeliveryPointBarCode Is Nothing Then
				m_DeliveryPointBarCode = String.Empty
			End If
			If m_LotCode Is Nothing Then
				m_LotCode = String.Empty
			End If
			If m_LotNumber Is Nothing Then
				m_LotNumber = String.Empty
			End If
			If m_MatchCode Is Nothing Then
				m_MatchCode = String.Empty
			End If
			If m_TaxConfidenceFactor Is Nothing Then
				m_TaxConfidenceFactor = String.Empty
			End If
			If m_OceanLocalName Is Nothing Then
				m_OceanLocalName = String.Empty
			End If
			If m_OceanName Is Nothing Then
				m_OceanName = String.Empty
			End If
			If m_OceanLacfcc Is Nothing Then
				m_OceanLacfcc = String.Empty
			End If
			If m_WaterwayLacfcc Is Nothing Then
				m_WaterwayLacfcc = String.Empty
			End If
			If m_WaterwayLocalName Is Nothing Then
				m_WaterwayLocalName = String.Empty
			End If
			If m_WaterwayName Is Nothing Then
				m_WaterwayName = String.Empty
			End If
			If m_RiverLocalName Is Nothing Then
				m_RiverLocalName = String.Empty
			End If
			If m_RiverName Is Nothing Then
				m_RiverName = String.Empty
			End If
			If m_RiverLacfcc Is Nothing Then
				m_RiverLacfcc = String.Empty
			End If
			If m_BayLocalName Is Nothing Then
				m_BayLocalName = String.Empty
			End If
			If m_BayName Is Nothing Then
				m_BayName = String.Empty
			End If
			If m_BayLacfcc Is Nothing Then
				m_BayLacfcc = String.Empty
			End If
			If m_WaterBodyLacfcc Is Nothing Then
				m_WaterBodyLacfcc = String.Empty
			End If
			If m_WaterbodyLocalName Is Nothing Then
				m_WaterbodyLocalName = String.Empty
			End If
			If m_WaterbodyName Is Nothing Then
				m_WaterbodyName = String.Empty
			End If
			If m_CountyTaxCodeUserEntry Is Nothing Then
				m_CountyTaxCodeUserEntry = String.Empty
			End If
			If m_CountyTaxCode Is Nothing Then
				m_CountyTaxCode = String.Empty
			End If
			If m_CityTaxCodeUserEntry Is Nothing Then
				m_CityTaxCodeUserEntry = String.Empty
			End If
			If m_CityTaxCode Is Nothing Then
				m_CityTaxCode = String.Empty
			End If
			If m_CarrierRoute Is Nothing Then
				m_CarrierRoute = String.Empty
			End If
			If m_RuralAddress Is Nothing Then
				m_RuralAddress = String.Empty
			End If
			If m_PersonalMailbox Is Nothing Then
				m_PersonalMailbox = String.Empty
			End If
			If m_InCareOf Is Nothing Then
				m_InCareOf = String.Empty
			End If
			If m_VerifyResultCode Is Nothing Then
				m_VerifyResultCode = String.Empty
			End If
		End Sub
	End Class
End Namespace
