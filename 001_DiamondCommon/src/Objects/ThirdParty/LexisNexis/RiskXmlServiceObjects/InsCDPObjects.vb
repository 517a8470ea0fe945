' Defines the XML data shapes for an insurance order and its results: a person or business to look
' up, their licence and addresses, plus alerts, report messages and a processing summary.
' XmlSerializer reads and writes them under the ruleplan namespace given on each class.
' InsCDPOrderDataset is the top of the input side; it holds an InsCDPBusiness and an
' InsCDPSubject, and both hold arrays of InsCDPAddress. Every class uses the same pattern: each
' property setter stores the value in a private field, then raises PropertyChanged with the
' property's name. The classes share no state, so no call order is needed, and none of them checks
' its values.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

	''' <summary>
	''' Driver licence number and state, both kept as plain text with no format check.
	''' DebuggerStepThrough makes the debugger step over these members, so breakpoints inside them
	''' are skipped when stepping.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPDriverLicense
		Implements System.ComponentModel.INotifyPropertyChanged

		Private driverLicenseNumberField As String

		Private driverLicenseStateField As String

		Public Property DriverLicenseNumber() As String
			Get
				Return Me.driverLicenseNumberField
			End Get
			Set
				' Any string is accepted, including Nothing and the empty string; XmlSerializer
				' leaves out the element when the value is Nothing.
				Me.driverLicenseNumberField = Value
				' The event is raised after every assignment, even when the new value equals the
				' old one, so listeners must tolerate repeated notices.
				Me.RaisePropertyChanged("DriverLicenseNumber")
			End Set
		End Property

		Public Property DriverLicenseState() As String
			Get
				Return Me.driverLicenseStateField
			End Get
			Set
				Me.driverLicenseStateField = Value
				Me.RaisePropertyChanged("DriverLicenseState")
			End Set
		End Property

		''' <summary>
		''' Field-backed event from INotifyPropertyChanged. Objects that XmlSerializer builds have
		''' no subscribers yet, so setters called while reading XML notify no one.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' Protected so a derived class can raise the event for its own properties. In Visual
		''' Basic, RaiseEvent does nothing when there are no handlers, so no null check is needed.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' A person to look up. Each property maps to a child element with the property's name, because
	''' no XmlElement attribute renames it.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPSubject
		Implements System.ComponentModel.INotifyPropertyChanged

		Private nameField As Name

		Private sSNField As String

		Private genderField As String

		''' <summary>
		''' Date is a value type, so an unset DOB holds Date.MinValue rather than Nothing, and
		''' XmlSerializer still writes it because there is no matching Specified flag.
		''' </summary>
		Private dOBField As [Date]

		Private driverLicenseField As InsCDPDriverLicense

		Private phoneField As String

		''' <summary>
		''' Holds whatever array the caller assigns. Replacing an element inside it raises no
		''' PropertyChanged, because only the property setter raises one.
		''' </summary>
		Private addressesField() As InsCDPAddress

		Public Property Name() As Name
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = Value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property

		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = Value
				Me.RaisePropertyChanged("SSN")
			End Set
		End Property

		Public Property Gender() As String
			Get
				Return Me.genderField
			End Get
			Set
				Me.genderField = Value
				Me.RaisePropertyChanged("Gender")
			End Set
		End Property

		''' <summary>
		''' With no DataType attribute, XmlSerializer writes this as an xs:dateTime value that
		''' includes the time part, not just the date.
		''' </summary>
		Public Property DOB() As [Date]
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = Value
				Me.RaisePropertyChanged("DOB")
			End Set
		End Property

		Public Property DriverLicense() As InsCDPDriverLicense
			Get
				Return Me.driverLicenseField
			End Get
			Set
				Me.driverLicenseField = Value
				Me.RaisePropertyChanged("DriverLicense")
			End Set
		End Property

		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = Value
				Me.RaisePropertyChanged("Phone")
			End Set
		End Property

		''' <summary>
		''' Gives the XML an Addresses wrapper element with one Address child per entry. Because
		''' IsNullable is False, null entries are skipped instead of being written as nil elements.
		''' A null array leaves out the whole wrapper.
		''' </summary>
		<XmlArrayItem("Address", IsNullable:=False)>
		Public Property Addresses() As InsCDPAddress()
			Get
				Return Me.addressesField
			End Get
			Set
				' Stores the array reference itself, so a caller who later edits that array
				' changes this object without a notice.
				Me.addressesField = Value
				Me.RaisePropertyChanged("Addresses")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' One address, in both a broken-down form (number, directions, name, suffix, unit) and
	''' free-form lines (StreetAddress1/2, StateCityZip). Nothing here keeps the two forms
	''' consistent; callers decide which one to fill in.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPAddress
		Implements System.ComponentModel.INotifyPropertyChanged

		Private streetNumberField As String

		Private streetPreDirectionField As String

		Private streetNameField As String

		Private streetSuffixField As String

		Private streetPostDirectionField As String

		Private unitDesignationField As String

		Private unitNumberField As String

		''' <summary>
		''' Free-form line kept separate from the street parts above. Setting it does not parse or
		''' update those parts.
		''' </summary>
		Private streetAddress1Field As String

		Private streetAddress2Field As String

		Private cityField As String

		Private stateField As String

		''' <summary>
		''' ZIP parts are strings, so leading zeros survive, for example "01234" stays five
		''' characters.
		''' </summary>
		Private zip5Field As String

		Private zip4Field As String

		Private countyField As String

		''' <summary>
		''' PostalCode sits beside Zip5/Zip4 with no link between them, so each has to be set on its
		''' own.
		''' </summary>
		Private postalCodeField As String

		Private stateCityZipField As String

		''' <summary>
		''' Coordinates are kept as text, so XmlSerializer passes them through as written without
		''' any numeric parsing or range check.
		''' </summary>
		Private latitudeField As String

		Private longitudeField As String

		Private addressIdentifierField As String

		''' <summary>
		''' Free-text record type with no fixed set of values enforced here.
		''' </summary>
		Private addressRecTypeField As String

		Public Property StreetNumber() As String
			Get
				Return Me.streetNumberField
			End Get
			Set
				Me.streetNumberField = Value
				Me.RaisePropertyChanged("StreetNumber")
			End Set
		End Property

		Public Property StreetPreDirection() As String
			Get
				Return Me.streetPreDirectionField
			End Get
			Set
				Me.streetPreDirectionField = Value
				Me.RaisePropertyChanged("StreetPreDirection")
			End Set
		End Property

		Public Property StreetName() As String
			Get
				Return Me.streetNameField
			End Get
			Set
				Me.streetNameField = Value
				Me.RaisePropertyChanged("StreetName")
			End Set
		End Property

		Public Property StreetSuffix() As String
			Get
				Return Me.streetSuffixField
			End Get
			Set
				Me.streetSuffixField = Value
				Me.RaisePropertyChanged("StreetSuffix")
			End Set
		End Property

		Public Property StreetPostDirection() As String
			Get
				Return Me.streetPostDirectionField
			End Get
			Set
				Me.streetPostDirectionField = Value
				Me.RaisePropertyChanged("StreetPostDirection")
			End Set
		End Property

		Public Property UnitDesignation() As String
			Get
				Return Me.unitDesignationField
			End Get
			Set
				Me.unitDesignationField = Value
				Me.RaisePropertyChanged("UnitDesignation")
			End Set
		End Property

		Public Property UnitNumber() As String
			Get
				Return Me.unitNumberField
			End Get
			Set
				Me.unitNumberField = Value
				Me.RaisePropertyChanged("UnitNumber")
			End Set
		End Property

		Public Property StreetAddress1() As String
			Get
				Return Me.streetAddress1Field
			End Get
			Set
				Me.streetAddress1Field = Value
				Me.RaisePropertyChanged("StreetAddress1")
			End Set
		End Property

		Public Property StreetAddress2() As String
			Get
				Return Me.streetAddress2Field
			End Get
			Set
				Me.streetAddress2Field = Value
				Me.RaisePropertyChanged("StreetAddress2")
			End Set
		End Property

		Public Property City() As String
			Get
				Return Me.cityField
			End Get
			Set
				Me.cityField = Value
				Me.RaisePropertyChanged("City")
			End Set
		End Property

		Public Property State() As String
			Get
				Return Me.stateField
			End Get
			Set
				Me.stateField = Value
				Me.RaisePropertyChanged("State")
			End Set
		End Property

		Public Property Zip5() As String
			Get
				Return Me.zip5Field
			End Get
			Set
				Me.zip5Field = Value
				Me.RaisePropertyChanged("Zip5")
			End Set
		End Property

		Public Property Zip4() As String
			Get
				Return Me.zip4Field
			End Get
			Set
				Me.zip4Field = Value
				Me.RaisePropertyChanged("Zip4")
			End Set
		End Property

		Public Property County() As String
			Get
				Return Me.countyField
			End Get
			Set
				Me.countyField = Value
				Me.RaisePropertyChanged("County")
			End Set
		End Property

		Public Property PostalCode() As String
			Get
				Return Me.postalCodeField
			End Get
			Set
				Me.postalCodeField = Value
				Me.RaisePropertyChanged("PostalCode")
			End Set
		End Property

		Public Property StateCityZip() As String
			Get
				Return Me.stateCityZipField
			End Get
			Set
				Me.stateCityZipField = Value
				Me.RaisePropertyChanged("StateCityZip")
			End Set
		End Property

		Public Property Latitude() As String
			Get
				Return Me.latitudeField
			End Get
			Set
				Me.latitudeField = Value
				Me.RaisePropertyChanged("Latitude")
			End Set
		End Property

		Public Property Longitude() As String
			Get
				Return Me.longitudeField
			End Get
			Set
				Me.longitudeField = Value
				Me.RaisePropertyChanged("Longitude")
			End Set
		End Property

		Public Property AddressIdentifier() As String
			Get
				Return Me.addressIdentifierField
			End Get
			Set
				Me.addressIdentifierField = Value
				Me.RaisePropertyChanged("AddressIdentifier")
			End Set
		End Property

		Public Property AddressRecType() As String
			Get
				Return Me.addressRecTypeField
			End Get
			Set
				Me.addressRecTypeField = Value
				Me.RaisePropertyChanged("AddressRecType")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' A business to look up, the counterpart of InsCDPSubject, with the same Addresses array
	''' mapping and the same setter pattern.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPBusiness
		Implements System.ComponentModel.INotifyPropertyChanged

		Private businessNameField As String

		Private dBANameField As String

		Private phoneField As String

		''' <summary>
		''' The FEIN is held as a string, so any formatting such as a hyphen is kept exactly as
		''' given.
		''' </summary>
		Private feinField As String

		Private addressesField() As InsCDPAddress

		Public Property BusinessName() As String
			Get
				Return Me.businessNameField
			End Get
			Set
				Me.businessNameField = Value
				Me.RaisePropertyChanged("BusinessName")
			End Set
		End Property

		Public Property DBAName() As String
			Get
				Return Me.dBANameField
			End Get
			Set
				Me.dBANameField = Value
				Me.RaisePropertyChanged("DBAName")
			End Set
		End Property

		Public Property Phone() As String
			Get
				Return Me.phoneField
			End Get
			Set
				Me.phoneField = Value
				Me.RaisePropertyChanged("Phone")
			End Set
		End Property

		Public Property Fein() As String
			Get
				Return Me.feinField
			End Get
			Set
				Me.feinField = Value
				Me.RaisePropertyChanged("Fein")
			End Set
		End Property

		''' <summary>
		''' Same mapping as on InsCDPSubject: an Addresses wrapper with one Address per entry, null
		''' entries skipped and a null array omitted.
		''' </summary>
		<XmlArrayItem("Address", IsNullable:=False)>
		Public Property Addresses() As InsCDPAddress()
			Get
				Return Me.addressesField
			End Get
			Set
				Me.addressesField = Value
				Me.RaisePropertyChanged("Addresses")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' Input for one order. Business and Subject are both optional reference properties.
	''' XmlSerializer leaves out whichever is Nothing, and this class does not require either one to
	''' be set.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPOrderDataset
		Implements System.ComponentModel.INotifyPropertyChanged

		Private businessField As InsCDPBusiness

		Private subjectField As InsCDPSubject

		''' <summary>
		''' Setting Business does not clear Subject, so both can be present at once.
		''' </summary>
		Public Property Business() As InsCDPBusiness
			Get
				Return Me.businessField
			End Get
			Set
				Me.businessField = Value
				Me.RaisePropertyChanged("Business")
			End Set
		End Property

		Public Property Subject() As InsCDPSubject
			Get
				Return Me.subjectField
			End Get
			Set
				Me.subjectField = Value
				Me.RaisePropertyChanged("Subject")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' One alert from a result: a code with its text, both free strings. Nothing here defines the
	''' allowed codes.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPAlert
		Implements System.ComponentModel.INotifyPropertyChanged

		Private alertCodeField As String

		Private alertTextField As String

		Public Property AlertCode() As String
			Get
				Return Me.alertCodeField
			End Get
			Set
				Me.alertCodeField = Value
				Me.RaisePropertyChanged("AlertCode")
			End Set
		End Property

		Public Property AlertText() As String
			Get
				Return Me.alertTextField
			End Get
			Set
				Me.alertTextField = Value
				Me.RaisePropertyChanged("AlertText")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class

	''' <summary>
	''' One message reported back with a result. Classification, Type, Code, FailureStatus and
	''' ApplicationStatus are all free strings, so callers compare them as text.
	''' </summary>
	<Serializable(),
	System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
	System.Diagnostics.DebuggerStepThroughAttribute(),
	System.ComponentModel.DesignerCategoryAttribute("code"),
	XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsInsuranceReportMessage
		Implements System.ComponentModel.INotifyPropertyChanged

		Private classificationField As String

		Private typeField As String

		Private codeField As String

		Private messageField As String

		Private failureStatusField As String

		Private applicationStatusField As String

		Public Property Classification() As String
			Get
				Return Me.classificationField
			End Get
			Set
				Me.classificationField = Value
				Me.RaisePropertyChanged("Classification")
			End Set
		End Property

		Public Property Type() As String
			Get
				Return Me.typeField
			End Get
			Set
				Me.typeField = Value
				Me.RaisePropertyChanged("Type")
			End Set
		End Property

		Public Property Code() As String
			Get
				Return Me.codeField
			End Get
			Set
				Me.codeField = Value
				Me.RaisePropertyChanged("Code")
			End Set
		End Property

		Public Property Message() As String
			Get
				Return Me.messageField
			End Get
			Set
				Me.messageField = Value
				Me.RaisePropertyChanged("Message")
			End Set
		End Property

		''' <summary>
		''' FailureStatus and ApplicationStatus are independent strings. Nothing here stops them
		''' from disagreeing.
		''' </summary>
		Public Property FailureStatus() As String
			Get
				Return Me.failureStatusField
			End Get
			Set
				Me.failureStatusField = Value
				Me.RaisePropertyChanged("FailureStatus")
			End Set
		End Property

		Public Property ApplicationStatus() As String
			Get
				Return Me.applicationStatusField
			End Get
			Set
				Me.applicationStatusField = Value
				Me.RaisePropertyChanged("ApplicationStatus")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


	''' <summary>
	''' Summary of how one order was processed: a reference number plus a status and a message, all
	''' kept as text.
	''' </summary>
	<Serializable(),
		System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
		System.Diagnostics.DebuggerStepThroughAttribute(),
		System.ComponentModel.DesignerCategoryAttribute("code"),
		XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
	Public Class InsCDPProductOrderSummary
		Implements System.ComponentModel.INotifyPropertyChanged

		''' <summary>
		''' Kept as a string so any leading zeros or letters in the reference number are preserved.
		''' </summary>
		Private referenceNumberField As String

		Private processingStatusField As String

		Private processingMessageField As String

		Public Property ReferenceNumber() As String
			Get
				Return Me.referenceNumberField
			End Get
			Set
				Me.referenceNumberField = Value
				Me.RaisePropertyChanged("ReferenceNumber")
			End Set
		End Property

		''' <summary>
		''' Status text is stored exactly as received. Any test for success or failure happens
		''' outside this class.
		''' </summary>
		Public Property ProcessingStatus() As String
			Get
				Return Me.processingStatusField
			End Get
			Set
				Me.processingStatusField = Value
				Me.RaisePropertyChanged("ProcessingStatus")
			End Set
		End Property

		Public Property ProcessingMessage() As String
			Get
				Return Me.processingMessageField
			End Get
			Set
				Me.processingMessageField = Value
				Me.RaisePropertyChanged("ProcessingMessage")
			End Set
		End Property

		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

		''' <summary>
		''' Same notifier as in the other classes. It passes the exact property name string, so
		''' renaming a property also requires updating the literal in its setter.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub

	End Class


End Namespace
