' Identifies the screen area or add/edit form that a UI configuration entry applies to. The range
' covers drivers and vehicles through coverages, locations and the inland marine detail forms,
' with NA as 0. Each member is written as the text of its number, and stored settings keyed by
' these numbers depend on them staying fixed. The numbers run without a gap from 0 to 63.
Imports System.Runtime.Serialization


Namespace Enums.UIConfig
	<DataContract(Name:="UIConfigCategoryTypeId"), Serializable()>
	Public Enum UIConfigCategoryTypeId As Integer
		''' <summary>
		''' NA is zero, so an unset category field defaults to it rather than to a real screen.
		''' </summary>
		<EnumMember(Value:="0")>
		NA = 0
		<EnumMember(Value:="1")>
		Driver = 1
		<EnumMember(Value:="2")>
		AdditionalInterest = 2
		<EnumMember(Value:="3")>
		EmploymentInformation = 3
		<EnumMember(Value:="4")>
		RvWatercraftAddEdit = 4
		<EnumMember(Value:="5")>
		AccidentViolationAddEdit = 5
		<EnumMember(Value:="6")>
		Section1CoverageAddEdit = 6
		<EnumMember(Value:="7")>
		Section2CoverageAddEdit = 7
		<EnumMember(Value:="8")>
		Section1and2CoverageAddEdit = 8
		<EnumMember(Value:="9")>
		PolicyDetail = 9
		<EnumMember(Value:="10")>
		PriorCarrier = 10
		<EnumMember(Value:="11")>
		LossHistory = 11
		<EnumMember(Value:="12")>
		InsMoreThanOneCarrier = 12
		''' <summary>
		''' Operator is a Visual Basic keyword, so the declaration needs brackets. Qualified use
		''' such as UIConfigCategoryTypeId.Operator works without them.
		''' </summary>
		<EnumMember(Value:="13")>
		[Operator] = 13
		<EnumMember(Value:="14")>
		TieringInfomation = 14
		<EnumMember(Value:="15")>
		CoverageF = 15
		<EnumMember(Value:="16")>
		PeakSeason = 16
		<EnumMember(Value:="17")>
		CoveragG = 17
		<EnumMember(Value:="18")>
		IncidentalLimits = 18
		<EnumMember(Value:="19")>
		OptionalCoverage = 19
		<EnumMember(Value:="20")>
		PolicyLevelInformation = 20
		<EnumMember(Value:="21")>
		BarnAndBuildingAddEdit = 21
		<EnumMember(Value:="22")>
		ResidenceInformation = 22
		<EnumMember(Value:="23")>
		InlandMarineAddEdit = 23
		<EnumMember(Value:="24")>
		Vehicle = 24
		<EnumMember(Value:="25")>
		LossOfIncomeAddEdit = 25
		<EnumMember(Value:="26")>
		IRPM = 26
		<EnumMember(Value:="27")>
		GaragedInformation = 27
		<EnumMember(Value:="28")>
		ScheduledItems = 28
		<EnumMember(Value:="29")>
		Applicant = 29
		<EnumMember(Value:="30")>
		PriorAddress = 30
		<EnumMember(Value:="31")>
		LocationInformation = 31
		<EnumMember(Value:="32")>
		SupplementalSurcharge = 32
		<EnumMember(Value:="33")>
		Updates = 33
		<EnumMember(Value:="34")>
		WatercraftAddEdit = 34
		<EnumMember(Value:="35")>
		HomeBasedBusinessAddEdit = 35
		<EnumMember(Value:="36")>
		MotorAddEdit = 36
		<EnumMember(Value:="37")>
		InlandMarineCoverageAddEdit = 37
		<EnumMember(Value:="38")>
		InclusionsExclusionsAddEdit = 38
		<EnumMember(Value:="39")>
		VehicleTypeAddEdit = 39
		<EnumMember(Value:="40")>
		SectionCoverage = 40
		<EnumMember(Value:="41")>
		FarmProperty = 41
		<EnumMember(Value:="42")>
		PolicyInfo = 42
		<EnumMember(Value:="43")>
		LocationToolStrip = 43
		<EnumMember(Value:="44")>
		GeneralPropertyInformation = 44
		''' <summary>
		''' The five inland marine detail forms share a prefix and take the consecutive codes 45 to
		''' 49, one for each suffix.
		''' </summary>
		<EnumMember(Value:="45")>
		InlandMarineCoverageDetailAddEdit_General = 45
		<EnumMember(Value:="46")>
		InlandMarineCoverageDetailAddEdit_Personal = 46
		<EnumMember(Value:="47")>
		InlandMarineCoverageDetailAddEdit_Farm = 47
		<EnumMember(Value:="48")>
		InlandMarineCoverageDetailAddEdit_Other = 48
		<EnumMember(Value:="49")>
		InlandMarineCoverageDetailAddEdit_Exhibit = 49
		<EnumMember(Value:="50")>
		CoverageSummary = 50
		<EnumMember(Value:="51")>
		FarmMachineryOpenPerils = 51
		<EnumMember(Value:="52")>
		AdditionalInsured = 52
		<EnumMember(Value:="53")>
		AccidentViolationDataGrid = 53
		<EnumMember(Value:="54")>
		AcreageAddEdit = 54
		''' <summary>
		''' The RV and watercraft area has separate codes for its motor, trailer and equipment forms
		''' (55 to 57). These are apart from the general add/edit form at 4 and the watercraft form
		''' at 34.
		''' </summary>
		<EnumMember(Value:="55")>
		RVWatercraftMotorAddEditForm = 55
		<EnumMember(Value:="56")>
		RVWatercraftTrailerAddEditForm = 56
		<EnumMember(Value:="57")>
		RVWatercaftEquipmentAddEditForm = 57
		<EnumMember(Value:="58")>
		LossHistoryDataGrid = 58
		<EnumMember(Value:="59")>
		GlClassificationAddEdit = 59
		<EnumMember(Value:="60")>
		ClassificationControl = 60
		<EnumMember(Value:="61")>
		InlandMarineDataGrid = 61
		<EnumMember(Value:="62")>
		DwellingAddEdit = 62
		''' <summary>
		''' A new category should take the next unused number. Shifting or reusing any existing
		''' number would change what stored values resolve to.
		''' </summary>
		<EnumMember(Value:="63")>
		Pilot = 63
		'Nothing > 63
	End Enum
End Namespace
