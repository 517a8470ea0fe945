' Holds one parole or prison record as a flat set of properties that XmlSerializer maps to
' elements in the ruleplan namespace. The values are text, Date, Name, AddressType, TimeStamp and
' Duration objects, two arrays, and Integer and Boolean values that each have an XmlIgnore'd
' Specified flag. Data arrives either from deserializing a response, which fills each field
' through its setter, or from code assigning properties directly. Every setter stores its value
' before raising PropertyChanged with its own name, so a listener that reads the property during
' the event sees the new value. No setter validates, converts or checks whether the value changed.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	''' <summary>
	''' Serializable lets runtime formatters copy the fields, and DebuggerStepThrough makes the
	''' debugger step over these accessors. XmlType places the type in the ruleplan namespace, so
	''' changing that string stops the elements from matching the service's documents.
	''' </summary>
	<Serializable>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>  _
	<System.Diagnostics.DebuggerStepThroughAttribute()>  _
	<System.ComponentModel.DesignerCategoryAttribute("code")>  _
	<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class CrimReportParoleEx
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Each private field backs exactly one public property and is read and written only by
		''' that property's accessors, so the XML shape comes from the property names, not these
		''' field names.
		''' </summary>
		Private actualEndDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private countyField As String
		
		Private currentStatusField As String
		
		Private lengthField As String
		
		Private scheduledEndDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private startDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private dateReportedField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private pubicSaftyIdField As String
		
		Private inmateIdField As String
		
		Private paroleInAbsentiaIdField As String
		
		Private nameField As LexisNexis.RiskXmlServiceObjects.Name
		
		Private raceField As String
		
		Private genderField As String
		
		Private dOBField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private countyOfBirthField As String
		
		Private stateOfBirthField As String
		
		''' <summary>
		''' HeightFeet and its flag are separate fields because an Integer cannot be Nothing, so
		''' only the flag records whether the element was present. A missing element leaves 0 here
		''' and False in the flag.
		''' </summary>
		Private heightFeetField As Integer
		
		Private heightFeetFieldSpecified As Boolean
		
		Private heightInchesField As Integer
		
		Private heightInchesFieldSpecified As Boolean
		
		Private weightInPoundsField As Integer
		
		Private weightInPoundsFieldSpecified As Boolean
		
		Private hairColorField As String
		
		Private skinColorField As String
		
		Private eyeColorField As String
		
		''' <summary>
		''' Can be Nothing when the response has no such list, so test it before reading Length or
		''' indexing.
		''' </summary>
		Private scarsMarksTattoosField() As String
		
		Private prisonFacilityTypeField As String
		
		Private prisonFacilityNameField As String
		
		Private admittedDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private prisonStatusField As String
		
		Private lastReceiveOrDepartCodeField As String
		
		Private lastReceiveOrDepartCDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private recordCreatedTimeStampField As LexisNexis.RiskXmlServiceObjects.TimeStamp
		
		Private currentStatusFlagField As String
		
		Private currentStatusEffectiveDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private paroleRegionField As String
		
		Private supervisingOfficeField As String
		
		Private supervisingOfficerNameField As String
		
		Private supervisingOfficerPhoneField As String
		
		Private lastKnownResidenceField As LexisNexis.RiskXmlServiceObjects.AddressType
		
		Private releaseArrivalDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private releaseTypeField As String
		
		Private releaseCountyField As String
		
		Private legalResidenceCountyField As String
		
		Private lastParoleReviewDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private offenseCountField As Integer
		
		Private offenseCountFieldSpecified As Boolean
		
		Private is3GOffenderField As Boolean
		
		Private is3GOffenderFieldSpecified As Boolean
		
		Private isViolentOffenderField As Boolean
		
		Private isViolentOffenderFieldSpecified As Boolean
		
		Private isSexOffenderField As Boolean
		
		Private isSexOffenderFieldSpecified As Boolean
		
		Private isOnViolentOffenderProgramField As Boolean
		
		Private isOnViolentOffenderProgramFieldSpecified As Boolean
		
		Private longestTimeToServeField As LexisNexis.RiskXmlServiceObjects.Duration
		
		Private longestTimeToServeDescriptionField As String
		
		Private dischargeDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private offensesField() As LexisNexis.RiskXmlServiceObjects.CrimReportParoleOffense
		
		''' <summary>
		''' Properties without an XmlElement attribute are written and read under their own names.
		''' Renaming ActualEndDate or any sibling therefore changes the element name, and the
		''' serializer then skips that element in responses without raising an error.
		''' </summary>
		Public Property ActualEndDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.actualEndDateField
			End Get
			Set
				Me.actualEndDateField = value
				Me.RaisePropertyChanged("ActualEndDate")
			End Set
		End Property
		
		Public Property County() As String
			Get
				Return Me.countyField
			End Get
			Set
				Me.countyField = value
				Me.RaisePropertyChanged("County")
			End Set
		End Property
		
		Public Property CurrentStatus() As String
			Get
				Return Me.currentStatusField
			End Get
			Set
				Me.currentStatusField = value
				Me.RaisePropertyChanged("CurrentStatus")
			End Set
		End Property
		
		Public Property Length() As String
			Get
				Return Me.lengthField
			End Get
			Set
				Me.lengthField = value
				Me.RaisePropertyChanged("Length")
			End Set
		End Property
		
		Public Property ScheduledEndDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.scheduledEndDateField
			End Get
			Set
				Me.scheduledEndDateField = value
				Me.RaisePropertyChanged("ScheduledEndDate")
			End Set
		End Property
		
		Public Property StartDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.startDateField
			End Get
			Set
				Me.startDateField = value
				Me.RaisePropertyChanged("StartDate")
			End Set
		End Property
		
		Public Property DateReported() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.dateReportedField
			End Get
			Set
				Me.dateReportedField = value
				Me.RaisePropertyChanged("DateReported")
			End Set
		End Property
		
		''' <summary>
		''' The element name is exactly PubicSaftyId as spelled here. The XML must use the same
		''' spelling, and the string passed to RaisePropertyChanged must match it for bindings to
		''' work.
		''' </summary>
		Public Property PubicSaftyId() As String
			Get
				Return Me.pubicSaftyIdField
			End Get
			Set
				Me.pubicSaftyIdField = value
				Me.RaisePropertyChanged("PubicSaftyId")
			End Set
		End Property
		
		Public Property InmateId() As String
			Get
				Return Me.inmateIdField
			End Get
			Set
				Me.inmateIdField = value
				Me.RaisePropertyChanged("InmateId")
			End Set
		End Property
		
		Public Property ParoleInAbsentiaId() As String
			Get
				Return Me.paroleInAbsentiaIdField
			End Get
			Set
				Me.paroleInAbsentiaIdField = value
				Me.RaisePropertyChanged("ParoleInAbsentiaId")
			End Set
		End Property
		
		''' <summary>
		''' Assigning a new Name raises PropertyChanged for Name on this record. Editing members of
		''' the existing Name object does not go through this setter, so no Name event fires here.
		''' </summary>
		Public Property Name() As LexisNexis.RiskXmlServiceObjects.Name
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property
		
		Public Property Race() As String
			Get
				Return Me.raceField
			End Get
			Set
				Me.raceField = value
				Me.RaisePropertyChanged("Race")
			End Set
		End Property
		
		Public Property Gender() As String
			Get
				Return Me.genderField
			End Get
			Set
				Me.genderField = value
				Me.RaisePropertyChanged("Gender")
			End Set
		End Property
		
		Public Property DOB() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = value
				Me.RaisePropertyChanged("DOB")
			End Set
		End Property
		
		Public Property CountyOfBirth() As String
			Get
				Return Me.countyOfBirthField
			End Get
			Set
				Me.countyOfBirthField = value
				Me.RaisePropertyChanged("CountyOfBirth")
			End Set
		End Property
		
		Public Property StateOfBirth() As String
			Get
				Return Me.stateOfBirthField
			End Get
			Set
				Me.stateOfBirthField = value
				Me.RaisePropertyChanged("StateOfBirth")
			End Set
		End Property
		
		''' <summary>
		''' Assigning a height does not set HeightFeetSpecified. For example, HeightFeet = 5 with
		''' the flag still False is left out of the serialized XML, so set both when building a
		''' record to send.
		''' </summary>
		Public Property HeightFeet() As Integer
			Get
				Return Me.heightFeetField
			End Get
			Set
				Me.heightFeetField = value
				Me.RaisePropertyChanged("HeightFeet")
			End Set
		End Property
		
		''' <summary>
		''' XmlSerializer reads this flag to decide whether to write HeightFeet, and sets it to True
		''' when it reads a HeightFeet element. XmlIgnore keeps the flag itself out of the XML.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property HeightFeetSpecified() As Boolean
			Get
				Return Me.heightFeetFieldSpecified
			End Get
			Set
				Me.heightFeetFieldSpecified = value
				Me.RaisePropertyChanged("HeightFeetSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Stored as an Integer separate from HeightFeet with no range check, so 14 inches or a
		''' negative value passes through unchanged. Combining the two, for example 5 * 12 + 10 = 70
		''' total inches, is left to callers.
		''' </summary>
		Public Property HeightInches() As Integer
			Get
				Return Me.heightInchesField
			End Get
			Set
				Me.heightInchesField = value
				Me.RaisePropertyChanged("HeightInches")
			End Set
		End Property
		
		''' <summary>
		''' Controls HeightInches independently of HeightFeetSpecified, so a record can carry feet
		''' without inches. Writing an explicit zero, such as
		''' &lt;HeightInches&gt;0&lt;/HeightInches&gt;, needs this flag set to True.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property HeightInchesSpecified() As Boolean
			Get
				Return Me.heightInchesFieldSpecified
			End Get
			Set
				Me.heightInchesFieldSpecified = value
				Me.RaisePropertyChanged("HeightInchesSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Whole pounds only, with no conversion or check. A 0 with WeightInPoundsSpecified False
		''' means the value is absent, while a 0 with the flag True is written as a zero.
		''' </summary>
		Public Property WeightInPounds() As Integer
			Get
				Return Me.weightInPoundsField
			End Get
			Set
				Me.weightInPoundsField = value
				Me.RaisePropertyChanged("WeightInPounds")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property WeightInPoundsSpecified() As Boolean
			Get
				Return Me.weightInPoundsFieldSpecified
			End Get
			Set
				Me.weightInPoundsFieldSpecified = value
				Me.RaisePropertyChanged("WeightInPoundsSpecified")
			End Set
		End Property
		
		Public Property HairColor() As String
			Get
				Return Me.hairColorField
			End Get
			Set
				Me.hairColorField = value
				Me.RaisePropertyChanged("HairColor")
			End Set
		End Property
		
		Public Property SkinColor() As String
			Get
				Return Me.skinColorField
			End Get
			Set
				Me.skinColorField = value
				Me.RaisePropertyChanged("SkinColor")
			End Set
		End Property
		
		Public Property EyeColor() As String
			Get
				Return Me.eyeColorField
			End Get
			Set
				Me.eyeColorField = value
				Me.RaisePropertyChanged("EyeColor")
			End Set
		End Property
		
		''' <summary>
		''' Serialized as a ScarsMarksTattoos wrapper with one SMT element per string, so two
		''' entries give two SMT children. Because IsNullable is False, Nothing entries are not
		''' written as xsi:nil items. The setter replaces the whole array, so changing one element
		''' in place raises no event.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("SMT", IsNullable:=false)>  _
		Public Property ScarsMarksTattoos() As String()
			Get
				Return Me.scarsMarksTattoosField
			End Get
			Set
				Me.scarsMarksTattoosField = value
				Me.RaisePropertyChanged("ScarsMarksTattoos")
			End Set
		End Property
		
		Public Property PrisonFacilityType() As String
			Get
				Return Me.prisonFacilityTypeField
			End Get
			Set
				Me.prisonFacilityTypeField = value
				Me.RaisePropertyChanged("PrisonFacilityType")
			End Set
		End Property
		
		Public Property PrisonFacilityName() As String
			Get
				Return Me.prisonFacilityNameField
			End Get
			Set
				Me.prisonFacilityNameField = value
				Me.RaisePropertyChanged("PrisonFacilityName")
			End Set
		End Property
		
		Public Property AdmittedDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.admittedDateField
			End Get
			Set
				Me.admittedDateField = value
				Me.RaisePropertyChanged("AdmittedDate")
			End Set
		End Property
		
		Public Property PrisonStatus() As String
			Get
				Return Me.prisonStatusField
			End Get
			Set
				Me.prisonStatusField = value
				Me.RaisePropertyChanged("PrisonStatus")
			End Set
		End Property
		
		Public Property LastReceiveOrDepartCode() As String
			Get
				Return Me.lastReceiveOrDepartCodeField
			End Get
			Set
				Me.lastReceiveOrDepartCodeField = value
				Me.RaisePropertyChanged("LastReceiveOrDepartCode")
			End Set
		End Property
		
		Public Property LastReceiveOrDepartCDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.lastReceiveOrDepartCDateField
			End Get
			Set
				Me.lastReceiveOrDepartCDateField = value
				Me.RaisePropertyChanged("LastReceiveOrDepartCDate")
			End Set
		End Property
		
		''' <summary>
		''' This is the only property here typed TimeStamp rather than Date, so code that compares
		''' it with the Date properties has to handle the two types separately.
		''' </summary>
		Public Property RecordCreatedTimeStamp() As LexisNexis.RiskXmlServiceObjects.TimeStamp
			Get
				Return Me.recordCreatedTimeStampField
			End Get
			Set
				Me.recordCreatedTimeStampField = value
				Me.RaisePropertyChanged("RecordCreatedTimeStamp")
			End Set
		End Property
		
		''' <summary>
		''' Kept apart from CurrentStatus and CurrentStatusEffectiveDate. Setting one never updates
		''' the others, so callers changing a status must assign each value they need.
		''' </summary>
		Public Property CurrentStatusFlag() As String
			Get
				Return Me.currentStatusFlagField
			End Get
			Set
				Me.currentStatusFlagField = value
				Me.RaisePropertyChanged("CurrentStatusFlag")
			End Set
		End Property
		
		Public Property CurrentStatusEffectiveDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.currentStatusEffectiveDateField
			End Get
			Set
				Me.currentStatusEffectiveDateField = value
				Me.RaisePropertyChanged("CurrentStatusEffectiveDate")
			End Set
		End Property
		
		Public Property ParoleRegion() As String
			Get
				Return Me.paroleRegionField
			End Get
			Set
				Me.paroleRegionField = value
				Me.RaisePropertyChanged("ParoleRegion")
			End Set
		End Property
		
		Public Property SupervisingOffice() As String
			Get
				Return Me.supervisingOfficeField
			End Get
			Set
				Me.supervisingOfficeField = value
				Me.RaisePropertyChanged("SupervisingOffice")
			End Set
		End Property
		
		Public Property SupervisingOfficerName() As String
			Get
				Return Me.supervisingOfficerNameField
			End Get
			Set
				Me.supervisingOfficerNameField = value
				Me.RaisePropertyChanged("SupervisingOfficerName")
			End Set
		End Property
		
		Public Property SupervisingOfficerPhone() As String
			Get
				Return Me.supervisingOfficerPhoneField
			End Get
			Set
				Me.supervisingOfficerPhoneField = value
				Me.RaisePropertyChanged("SupervisingOfficerPhone")
			End Set
		End Property
		
		''' <summary>
		''' LastKnownResidence is the only AddressType in this record, and it is stored as assigned
		''' with no link to ReleaseCounty or LegalResidenceCounty.
		''' </summary>
		Public Property LastKnownResidence() As LexisNexis.RiskXmlServiceObjects.AddressType
			Get
				Return Me.lastKnownResidenceField
			End Get
			Set
				Me.lastKnownResidenceField = value
				Me.RaisePropertyChanged("LastKnownResidence")
			End Set
		End Property
		
		Public Property ReleaseArrivalDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.releaseArrivalDateField
			End Get
			Set
				Me.releaseArrivalDateField = value
				Me.RaisePropertyChanged("ReleaseArrivalDate")
			End Set
		End Property
		
		Public Property ReleaseType() As String
			Get
				Return Me.releaseTypeField
			End Get
			Set
				Me.releaseTypeField = value
				Me.RaisePropertyChanged("ReleaseType")
			End Set
		End Property
		
		Public Property ReleaseCounty() As String
			Get
				Return Me.releaseCountyField
			End Get
			Set
				Me.releaseCountyField = value
				Me.RaisePropertyChanged("ReleaseCounty")
			End Set
		End Property
		
		Public Property LegalResidenceCounty() As String
			Get
				Return Me.legalResidenceCountyField
			End Get
			Set
				Me.legalResidenceCountyField = value
				Me.RaisePropertyChanged("LegalResidenceCounty")
			End Set
		End Property
		
		Public Property LastParoleReviewDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.lastParoleReviewDateField
			End Get
			Set
				Me.lastParoleReviewDateField = value
				Me.RaisePropertyChanged("LastParoleReviewDate")
			End Set
		End Property
		
		''' <summary>
		''' Nothing keeps this count equal to Offenses.Length, so a record can report OffenseCount 3
		''' with two Offense elements or none. Read the array when the actual entries matter.
		''' </summary>
		Public Property OffenseCount() As Integer
			Get
				Return Me.offenseCountField
			End Get
			Set
				Me.offenseCountField = value
				Me.RaisePropertyChanged("OffenseCount")
			End Set
		End Property
		
		''' <summary>
		''' Tells XmlSerializer whether OffenseCount was in the XML, which separates a reported
		''' count of zero from no count at all.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property OffenseCountSpecified() As Boolean
			Get
				Return Me.offenseCountFieldSpecified
			End Get
			Set
				Me.offenseCountFieldSpecified = value
				Me.RaisePropertyChanged("OffenseCountSpecified")
			End Set
		End Property
		
		''' <summary>
		''' A Boolean defaults to False, so without Is3GOffenderSpecified a missing element and an
		''' explicit false look the same. Check the flag before treating False as a known answer.
		''' </summary>
		Public Property Is3GOffender() As Boolean
			Get
				Return Me.is3GOffenderField
			End Get
			Set
				Me.is3GOffenderField = value
				Me.RaisePropertyChanged("Is3GOffender")
			End Set
		End Property
		
		''' <summary>
		''' Setting Is3GOffender = True while this flag stays False drops the element from the
		''' serialized output, because the serializer checks this flag first.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Is3GOffenderSpecified() As Boolean
			Get
				Return Me.is3GOffenderFieldSpecified
			End Get
			Set
				Me.is3GOffenderFieldSpecified = value
				Me.RaisePropertyChanged("Is3GOffenderSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Uses the same present/absent pairing as Is3GOffender. Of the four flag and value
		''' combinations, only those with Specified True write an element, with the value true or
		''' false.
		''' </summary>
		Public Property IsViolentOffender() As Boolean
			Get
				Return Me.isViolentOffenderField
			End Get
			Set
				Me.isViolentOffenderField = value
				Me.RaisePropertyChanged("IsViolentOffender")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IsViolentOffenderSpecified() As Boolean
			Get
				Return Me.isViolentOffenderFieldSpecified
			End Get
			Set
				Me.isViolentOffenderFieldSpecified = value
				Me.RaisePropertyChanged("IsViolentOffenderSpecified")
			End Set
		End Property
		
		''' <summary>
		''' In effect this has three states: not reported (Specified False), reported false, and
		''' reported true. Consumers that need a plain yes or no must decide how to treat the first.
		''' </summary>
		Public Property IsSexOffender() As Boolean
			Get
				Return Me.isSexOffenderField
			End Get
			Set
				Me.isSexOffenderField = value
				Me.RaisePropertyChanged("IsSexOffender")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IsSexOffenderSpecified() As Boolean
			Get
				Return Me.isSexOffenderFieldSpecified
			End Get
			Set
				Me.isSexOffenderFieldSpecified = value
				Me.RaisePropertyChanged("IsSexOffenderSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Set independently of IsViolentOffender; nothing here makes one imply the other.
		''' </summary>
		Public Property IsOnViolentOffenderProgram() As Boolean
			Get
				Return Me.isOnViolentOffenderProgramField
			End Get
			Set
				Me.isOnViolentOffenderProgramField = value
				Me.RaisePropertyChanged("IsOnViolentOffenderProgram")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IsOnViolentOffenderProgramSpecified() As Boolean
			Get
				Return Me.isOnViolentOffenderProgramFieldSpecified
			End Get
			Set
				Me.isOnViolentOffenderProgramFieldSpecified = value
				Me.RaisePropertyChanged("IsOnViolentOffenderProgramSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Kept alongside LongestTimeToServeDescription with no link between them. The Duration
		''' object and the text are each assigned as received, so one may be set while the other is
		''' Nothing.
		''' </summary>
		Public Property LongestTimeToServe() As LexisNexis.RiskXmlServiceObjects.Duration
			Get
				Return Me.longestTimeToServeField
			End Get
			Set
				Me.longestTimeToServeField = value
				Me.RaisePropertyChanged("LongestTimeToServe")
			End Set
		End Property
		
		Public Property LongestTimeToServeDescription() As String
			Get
				Return Me.longestTimeToServeDescriptionField
			End Get
			Set
				Me.longestTimeToServeDescriptionField = value
				Me.RaisePropertyChanged("LongestTimeToServeDescription")
			End Set
		End Property
		
		Public Property DischargeDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.dischargeDateField
			End Get
			Set
				Me.dischargeDateField = value
				Me.RaisePropertyChanged("DischargeDate")
			End Set
		End Property
		
		''' <summary>
		''' Written as an Offenses wrapper with one Offense element per CrimReportParoleOffense. The
		''' getter returns the stored array itself, so callers that change its items bypass
		''' PropertyChanged.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("Offense", IsNullable:=false)>  _
		Public Property Offenses() As LexisNexis.RiskXmlServiceObjects.CrimReportParoleOffense()
			Get
				Return Me.offensesField
			End Get
			Set
				Me.offensesField = value
				Me.RaisePropertyChanged("Offenses")
			End Set
		End Property
		
		''' <summary>
		''' Implemented through INotifyPropertyChanged so that data binding sees changes. It is
		''' raised synchronously on the thread that calls the setter.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Called after each field assignment. Handlers run before the setter returns, so an
		''' exception thrown by a handler comes out of the property assignment after the field has
		''' already changed.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
End Namespace
