' Holds one professional license record as properties that XmlSerializer maps to elements in the
' ruleplan namespace. It covers license identity and status, three Name slots and three
' AddressType slots, contact text, dates, a single PL2Action and three fixed PL2Education slots.
' Three Integer values each carry an XmlIgnore'd Specified flag that tells the serializer whether
' the element is present. Every setter stores the value and then raises PropertyChanged with its
' property name. Nothing validates input, derives one value from another or skips unchanged
' values, so keeping related properties consistent is left to callers.
Imports System.ComponentModel
Imports System.Runtime.CompilerServices

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	''' <summary>
	''' DesignerCategory("code") keeps the designer from opening this class as a component surface.
	''' The serializer uses the XmlType namespace for this type's elements, so changing it stops
	''' them from matching responses.
	''' </summary>
	<Serializable>  _
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")>  _
	<System.Diagnostics.DebuggerStepThroughAttribute()>  _
	<System.ComponentModel.DesignerCategoryAttribute("code")>  _
	<System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class ProfessionalLicenseRecord
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Backing fields are private and written only by their matching setter, so every change in
		''' this class raises PropertyChanged.
		''' </summary>
		Private licenseTypeField As String
		
		Private licenseNumberField As String
		
		''' <summary>
		''' ProviderNumber and SanctionNumber are Integers, so non-numeric text or values beyond the
		''' 32-bit range in the XML make deserialization fail. They are not kept as text the way
		''' LicenseNumber is.
		''' </summary>
		Private providerNumberField As Integer
		
		Private providerNumberFieldSpecified As Boolean
		
		Private sanctionNumberField As Integer
		
		Private sanctionNumberFieldSpecified As Boolean
		
		''' <summary>
		''' SSN and the other identifiers are held as String, so leading zeros and punctuation in
		''' the XML text survive unchanged.
		''' </summary>
		Private sSNField As String
		
		Private dateLastSeenField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private professionOrBoardField As String
		
		Private statusField As String
		
		Private statusEffectiveDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private nameField As LexisNexis.RiskXmlServiceObjects.Name
		
		Private originalNameField As LexisNexis.RiskXmlServiceObjects.Name
		
		Private additionalOrigNameField As LexisNexis.RiskXmlServiceObjects.Name
		
		Private companyNameField As String
		
		Private addressField As LexisNexis.RiskXmlServiceObjects.AddressType
		
		Private originalAddressField As LexisNexis.RiskXmlServiceObjects.AddressType
		
		Private additionalOrigAddressField As LexisNexis.RiskXmlServiceObjects.AddressType
		
		Private phoneField As String
		
		Private timeZoneField As String
		
		Private additionalPhoneField As String
		
		Private genderField As String
		
		Private dOBField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private issuedDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private expirationDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private lastRenewalDateField As LexisNexis.RiskXmlServiceObjects.Date
		
		Private licenseObtainedByField As String
		
		Private boardActionIndicatorField As String
		
		Private sourceStateField As String
		
		Private occupationField As String
		
		Private practiceHoursField As Integer
		
		Private practiceHoursFieldSpecified As Boolean
		
		Private practiceTypeField As String
		
		Private emailField As String
		
		Private faxField As String
		
		Private actionField As LexisNexis.RiskXmlServiceObjects.PL2Action
		
		Private continueEducationField As String
		
		Private education1Field As LexisNexis.RiskXmlServiceObjects.PL2Education
		
		Private education2Field As LexisNexis.RiskXmlServiceObjects.PL2Education
		
		Private education3Field As LexisNexis.RiskXmlServiceObjects.PL2Education
		
		Private additionalLicensingSpecsField As String
		
		Private placeOfBirthField As String
		
		Private raceField As String
		
		Public Property LicenseType() As String
			Get
				Return Me.licenseTypeField
			End Get
			Set
				Me.licenseTypeField = value
				Me.RaisePropertyChanged("LicenseType")
			End Set
		End Property
		
		Public Property LicenseNumber() As String
			Get
				Return Me.licenseNumberField
			End Get
			Set
				Me.licenseNumberField = value
				Me.RaisePropertyChanged("LicenseNumber")
			End Set
		End Property
		
		''' <summary>
		''' A ProviderNumber of 0 is a real value only when ProviderNumberSpecified is True.
		''' Assigning the number alone leaves the flag False and the element unwritten.
		''' </summary>
		Public Property ProviderNumber() As Integer
			Get
				Return Me.providerNumberField
			End Get
			Set
				Me.providerNumberField = value
				Me.RaisePropertyChanged("ProviderNumber")
			End Set
		End Property
		
		''' <summary>
		''' The serializer sets this to True when it reads a ProviderNumber element. Set it yourself
		''' after assigning ProviderNumber if the value should be written.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ProviderNumberSpecified() As Boolean
			Get
				Return Me.providerNumberFieldSpecified
			End Get
			Set
				Me.providerNumberFieldSpecified = value
				Me.RaisePropertyChanged("ProviderNumberSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Independent of ProviderNumber: each number has its own Specified flag, so a record may
		''' carry either, both or neither.
		''' </summary>
		Public Property SanctionNumber() As Integer
			Get
				Return Me.sanctionNumberField
			End Get
			Set
				Me.sanctionNumberField = value
				Me.RaisePropertyChanged("SanctionNumber")
			End Set
		End Property
		
		''' <summary>
		''' The serializer checks this before writing SanctionNumber, as it does with the other
		''' Specified flags.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property SanctionNumberSpecified() As Boolean
			Get
				Return Me.sanctionNumberFieldSpecified
			End Get
			Set
				Me.sanctionNumberFieldSpecified = value
				Me.RaisePropertyChanged("SanctionNumberSpecified")
			End Set
		End Property
		
		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = value
				Me.RaisePropertyChanged("SSN")
			End Set
		End Property
		
		Public Property DateLastSeen() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.dateLastSeenField
			End Get
			Set
				Me.dateLastSeenField = value
				Me.RaisePropertyChanged("DateLastSeen")
			End Set
		End Property
		
		Public Property ProfessionOrBoard() As String
			Get
				Return Me.professionOrBoardField
			End Get
			Set
				Me.professionOrBoardField = value
				Me.RaisePropertyChanged("ProfessionOrBoard")
			End Set
		End Property
		
		Public Property Status() As String
			Get
				Return Me.statusField
			End Get
			Set
				Me.statusField = value
				Me.RaisePropertyChanged("Status")
			End Set
		End Property
		
		Public Property StatusEffectiveDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.statusEffectiveDateField
			End Get
			Set
				Me.statusEffectiveDateField = value
				Me.RaisePropertyChanged("StatusEffectiveDate")
			End Set
		End Property
		
		''' <summary>
		''' Name, OriginalName and AdditionalOrigName are three separate slots with no fallback
		''' between them. Reading Name never falls back to OriginalName, so callers that need any
		''' name must check each one.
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
		
		Public Property OriginalName() As LexisNexis.RiskXmlServiceObjects.Name
			Get
				Return Me.originalNameField
			End Get
			Set
				Me.originalNameField = value
				Me.RaisePropertyChanged("OriginalName")
			End Set
		End Property
		
		Public Property AdditionalOrigName() As LexisNexis.RiskXmlServiceObjects.Name
			Get
				Return Me.additionalOrigNameField
			End Get
			Set
				Me.additionalOrigNameField = value
				Me.RaisePropertyChanged("AdditionalOrigName")
			End Set
		End Property
		
		Public Property CompanyName() As String
			Get
				Return Me.companyNameField
			End Get
			Set
				Me.companyNameField = value
				Me.RaisePropertyChanged("CompanyName")
			End Set
		End Property
		
		''' <summary>
		''' Address, OriginalAddress and AdditionalOrigAddress are likewise separate. Setting one
		''' leaves the others and their listeners untouched.
		''' </summary>
		Public Property Address() As LexisNexis.RiskXmlServiceObjects.AddressType
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = value
				Me.RaisePropertyChanged("Address")
			End Set
		End Property
		
		Public Property OriginalAddress() As LexisNexis.RiskXmlServiceObjects.AddressType
			Get
				Return Me.originalAddressField
			End Get
			Set
				Me.originalAddressField = value
				Me.RaisePropertyChanged("OriginalAddress")
			End Set
		End Property
		
		Public Property AdditionalOrigAddress() As LexisNexis.RiskXmlServiceObjects.AddressType
			Get
				Return Me.additionalOrigAddressField
			End Get
			Set
				Me.additionalOrigAddressField = value
				Me.RaisePropertyChanged("AdditionalOrigAddress")
			End Set
		End Property
		
		''' <summary>
		''' Phone, AdditionalPhone, Fax and TimeZone are free text passed through as received, with
		''' no format check.
		''' </summary>
		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = value
				Me.RaisePropertyChanged("Phone")
			End Set
		End Property
		
		Public Property TimeZone() As String
			Get
				Return Me.timeZoneField
			End Get
			Set
				Me.timeZoneField = value
				Me.RaisePropertyChanged("TimeZone")
			End Set
		End Property
		
		Public Property AdditionalPhone() As String
			Get
				Return Me.additionalPhoneField
			End Get
			Set
				Me.additionalPhoneField = value
				Me.RaisePropertyChanged("AdditionalPhone")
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
		
		''' <summary>
		''' IssuedDate, ExpirationDate and LastRenewalDate are not compared here, so an expiration
		''' earlier than the issue date is stored as given.
		''' </summary>
		Public Property IssuedDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.issuedDateField
			End Get
			Set
				Me.issuedDateField = value
				Me.RaisePropertyChanged("IssuedDate")
			End Set
		End Property
		
		Public Property ExpirationDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.expirationDateField
			End Get
			Set
				Me.expirationDateField = value
				Me.RaisePropertyChanged("ExpirationDate")
			End Set
		End Property
		
		Public Property LastRenewalDate() As LexisNexis.RiskXmlServiceObjects.Date
			Get
				Return Me.lastRenewalDateField
			End Get
			Set
				Me.lastRenewalDateField = value
				Me.RaisePropertyChanged("LastRenewalDate")
			End Set
		End Property
		
		''' <summary>
		''' LicenseObtainedBy, BoardActionIndicator and SourceState are kept as raw text; any code
		''' lists they follow are not checked here.
		''' </summary>
		Public Property LicenseObtainedBy() As String
			Get
				Return Me.licenseObtainedByField
			End Get
			Set
				Me.licenseObtainedByField = value
				Me.RaisePropertyChanged("LicenseObtainedBy")
			End Set
		End Property
		
		Public Property BoardActionIndicator() As String
			Get
				Return Me.boardActionIndicatorField
			End Get
			Set
				Me.boardActionIndicatorField = value
				Me.RaisePropertyChanged("BoardActionIndicator")
			End Set
		End Property
		
		Public Property SourceState() As String
			Get
				Return Me.sourceStateField
			End Get
			Set
				Me.sourceStateField = value
				Me.RaisePropertyChanged("SourceState")
			End Set
		End Property
		
		Public Property Occupation() As String
			Get
				Return Me.occupationField
			End Get
			Set
				Me.occupationField = value
				Me.RaisePropertyChanged("Occupation")
			End Set
		End Property
		
		''' <summary>
		''' An Integer with no range check. With PracticeHoursSpecified False, the stored number,
		''' even a nonzero one such as 40, is left out of the serialized XML.
		''' </summary>
		Public Property PracticeHours() As Integer
			Get
				Return Me.practiceHoursField
			End Get
			Set
				Me.practiceHoursField = value
				Me.RaisePropertyChanged("PracticeHours")
			End Set
		End Property
		
		''' <summary>
		''' Separates reported zero practice hours from hours not reported.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property PracticeHoursSpecified() As Boolean
			Get
				Return Me.practiceHoursFieldSpecified
			End Get
			Set
				Me.practiceHoursFieldSpecified = value
				Me.RaisePropertyChanged("PracticeHoursSpecified")
			End Set
		End Property
		
		Public Property PracticeType() As String
			Get
				Return Me.practiceTypeField
			End Get
			Set
				Me.practiceTypeField = value
				Me.RaisePropertyChanged("PracticeType")
			End Set
		End Property
		
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = value
				Me.RaisePropertyChanged("Email")
			End Set
		End Property
		
		Public Property Fax() As String
			Get
				Return Me.faxField
			End Get
			Set
				Me.faxField = value
				Me.RaisePropertyChanged("Fax")
			End Set
		End Property
		
		''' <summary>
		''' Holds a single PL2Action rather than an array, unlike the array properties of the parole
		''' record type.
		''' </summary>
		Public Property Action() As LexisNexis.RiskXmlServiceObjects.PL2Action
			Get
				Return Me.actionField
			End Get
			Set
				Me.actionField = value
				Me.RaisePropertyChanged("Action")
			End Set
		End Property
		
		Public Property ContinueEducation() As String
			Get
				Return Me.continueEducationField
			End Get
			Set
				Me.continueEducationField = value
				Me.RaisePropertyChanged("ContinueEducation")
			End Set
		End Property
		
		''' <summary>
		''' Education1, Education2 and Education3 are fixed slots rather than an array, each mapped
		''' to its own element name. There is no property for a fourth entry.
		''' </summary>
		Public Property Education1() As LexisNexis.RiskXmlServiceObjects.PL2Education
			Get
				Return Me.education1Field
			End Get
			Set
				Me.education1Field = value
				Me.RaisePropertyChanged("Education1")
			End Set
		End Property
		
		Public Property Education2() As LexisNexis.RiskXmlServiceObjects.PL2Education
			Get
				Return Me.education2Field
			End Get
			Set
				Me.education2Field = value
				Me.RaisePropertyChanged("Education2")
			End Set
		End Property
		
		Public Property Education3() As LexisNexis.RiskXmlServiceObjects.PL2Education
			Get
				Return Me.education3Field
			End Get
			Set
				Me.education3Field = value
				Me.RaisePropertyChanged("Education3")
			End Set
		End Property
		
		Public Property AdditionalLicensingSpecs() As String
			Get
				Return Me.additionalLicensingSpecsField
			End Get
			Set
				Me.additionalLicensingSpecsField = value
				Me.RaisePropertyChanged("AdditionalLicensingSpecs")
			End Set
		End Property
		
		''' <summary>
		''' PlaceOfBirth is one free-text value, unlike the parole record's separate county and
		''' state of birth.
		''' </summary>
		Public Property PlaceOfBirth() As String
			Get
				Return Me.placeOfBirthField
			End Get
			Set
				Me.placeOfBirthField = value
				Me.RaisePropertyChanged("PlaceOfBirth")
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
		
		''' <summary>
		''' Each setter raises this once per assignment, including assignments of the same value, so
		''' a handler that sets a property back can loop.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Protected so a derived class can raise the event for its own properties. The name is
		''' passed unchanged in PropertyChangedEventArgs, and a misspelled name is not detected.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
End Namespace
