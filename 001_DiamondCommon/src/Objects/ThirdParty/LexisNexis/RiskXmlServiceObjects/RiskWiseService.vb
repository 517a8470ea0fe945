' Defines data classes that XmlSerializer maps to and from elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace, one class per XML complex type. Every
' class keeps each value in a private field behind a public property, and each property's Set
' stores the value and then raises PropertyChanged with that property's name. The types nest: both
' verification structs hold arrays of IAMSequencedRiskIndicator and IAMRiskIndicator, and
' IAMVerifiedInput holds an IAMMaskableDate for its DOB. Instances share no state and need no call
' order, except that ComprehensiveVerificationIndexSpecified must be set alongside
' ComprehensiveVerificationIndex for the index to be written.
Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMInputCorrected
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Name is a reserved word in Visual Basic, so the type and the property are written in
		''' brackets to be used as identifiers.
		''' </summary>
		Private nameField As [Name]
		
		Private addressField As AddressType
		
		Private sSNField As String
		
		Private homePhoneField As String
		
		''' <summary>
		''' DOB here is typed [Date], while IAMVerifiedInput types its DOB as the string-based
		''' IAMMaskableDate, so the two classes do not carry a birth date in the same form.
		''' </summary>
		Private dOBField As [Date]
		
		'''<remarks/>
		Public Property [Name]() As [Name]
			Get
				Return Me.nameField
			End Get
			Set
				' The field is assigned before the event is raised, so a handler that reads Name
				' back sees the new value; the setter does not compare old and new, so assigning
				' the same value still raises the event.
				Me.nameField = Value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Address() As AddressType
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = Value
				Me.RaisePropertyChanged("Address")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = Value
				Me.RaisePropertyChanged("SSN")
			End Set
		End Property
		
		'''<remarks/>
		Public Property HomePhone() As String
			Get
				Return Me.homePhoneField
			End Get
			Set
				Me.homePhoneField = Value
				Me.RaisePropertyChanged("HomePhone")
			End Set
		End Property
		
		'''<remarks/>
		Public Property DOB() As [Date]
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = Value
				Me.RaisePropertyChanged("DOB")
			End Set
		End Property
		
		''' <summary>
		''' Listeners subscribe here; when nobody has subscribed, RaiseEvent does nothing and no
		''' null check is needed.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Protected, so a derived class can report changes to its own members through the same
		''' event; the name passed should match the property's name, because listeners use it to
		''' tell which property changed.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMCustomComprehensiveVerificationStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' An Integer cannot be Nothing, so an index that was never set reads as 0, the same as a
		''' real index of 0; only the Specified flag tells the two apart.
		''' </summary>
		Private comprehensiveVerificationIndexField As Integer
		
		''' <summary>
		''' XmlSerializer reads the flag paired with ComprehensiveVerificationIndex: when it is
		''' False the index element is left out of the XML, even if the index holds 42, and when
		''' deserializing the flag is True only if the element was present. The XmlIgnore attribute
		''' on the property keeps the flag itself out of the XML.
		''' </summary>
		Private comprehensiveVerificationIndexFieldSpecified As Boolean
		
		''' <summary>
		''' The array is written as a RiskIndicators wrapper element with one RiskIndicator child
		''' per entry; with IsNullable set to false, a null entry is left out rather than written as
		''' a nil element.
		''' </summary>
		Private riskIndicatorsField() As IAMSequencedRiskIndicator
		
		''' <summary>
		''' Follow-up actions reuse the plain code and description pair of IAMRiskIndicator, each
		''' written as a FollowupAction element inside a PotentialFollowupActions wrapper.
		''' </summary>
		Private potentialFollowupActionsField() As IAMRiskIndicator
		
		''' <summary>
		''' Name is the only member this class has beyond IAMComprehensiveVerificationStruct; the
		''' remaining four members have the same names, types and XML attributes in both classes.
		''' </summary>
		Private nameField As String
		
		'''<remarks/>
		Public Property ComprehensiveVerificationIndex() As Integer
			Get
				Return Me.comprehensiveVerificationIndexField
			End Get
			Set
				' Setting the index leaves ComprehensiveVerificationIndexSpecified unchanged, so a
				' caller that builds this object in code must also set that flag to True, or the
				' index is never serialized.
				Me.comprehensiveVerificationIndexField = Value
				Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ComprehensiveVerificationIndexSpecified() As Boolean
			Get
				Return Me.comprehensiveVerificationIndexFieldSpecified
			End Get
			Set
				Me.comprehensiveVerificationIndexFieldSpecified = Value
				Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=false)>  _
		Public Property RiskIndicators() As IAMSequencedRiskIndicator()
			Get
				Return Me.riskIndicatorsField
			End Get
			Set
				' The setter keeps a reference to the array it is given, not a copy, so later
				' changes to its elements raise no PropertyChanged; only assigning a new array
				' does.
				Me.riskIndicatorsField = Value
				Me.RaisePropertyChanged("RiskIndicators")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=false)>  _
		Public Property PotentialFollowupActions() As IAMRiskIndicator()
			Get
				Return Me.potentialFollowupActionsField
			End Get
			Set
				Me.potentialFollowupActionsField = Value
				Me.RaisePropertyChanged("PotentialFollowupActions")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Name() As String
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = Value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMRiskIndicator
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Both members are plain strings with no checks on format or length, so any text, empty or
		''' Nothing is accepted as a risk code or description.
		''' </summary>
		Private riskCodeField As String
		
		Private descriptionField As String
		
		'''<remarks/>
		Public Property RiskCode() As String
			Get
				Return Me.riskCodeField
			End Get
			Set
				Me.riskCodeField = Value
				Me.RaisePropertyChanged("RiskCode")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Description() As String
			Get
				Return Me.descriptionField
			End Get
			Set
				Me.descriptionField = Value
				Me.RaisePropertyChanged("Description")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMComprehensiveVerificationStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Same shape and XML mapping as IAMCustomComprehensiveVerificationStruct minus the Name
		''' member, so code that fills one from the other can copy the four shared members directly.
		''' </summary>
		Private comprehensiveVerificationIndexField As Integer
		
		''' <summary>
		''' The same Specified rule holds as in the custom struct: with this flag False the index is
		''' omitted from the XML whatever its value.
		''' </summary>
		Private comprehensiveVerificationIndexFieldSpecified As Boolean
		
		Private riskIndicatorsField() As IAMSequencedRiskIndicator
		
		Private potentialFollowupActionsField() As IAMRiskIndicator
		
		'''<remarks/>
		Public Property ComprehensiveVerificationIndex() As Integer
			Get
				Return Me.comprehensiveVerificationIndexField
			End Get
			Set
				Me.comprehensiveVerificationIndexField = Value
				Me.RaisePropertyChanged("ComprehensiveVerificationIndex")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ComprehensiveVerificationIndexSpecified() As Boolean
			Get
				Return Me.comprehensiveVerificationIndexFieldSpecified
			End Get
			Set
				Me.comprehensiveVerificationIndexFieldSpecified = Value
				Me.RaisePropertyChanged("ComprehensiveVerificationIndexSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("RiskIndicator", IsNullable:=false)>  _
		Public Property RiskIndicators() As IAMSequencedRiskIndicator()
			Get
				Return Me.riskIndicatorsField
			End Get
			Set
				Me.riskIndicatorsField = Value
				Me.RaisePropertyChanged("RiskIndicators")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("FollowupAction", IsNullable:=false)>  _
		Public Property PotentialFollowupActions() As IAMRiskIndicator()
			Get
				Return Me.potentialFollowupActionsField
			End Get
			Set
				Me.potentialFollowupActionsField = Value
				Me.RaisePropertyChanged("PotentialFollowupActions")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMNameAddressPhone
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Summary, Type and Status are each stored as free text, and the class does not limit them
		''' to any fixed set of values.
		''' </summary>
		Private summaryField As String
		
		Private typeField As String
		
		Private statusField As String
		
		'''<remarks/>
		Public Property Summary() As String
			Get
				Return Me.summaryField
			End Get
			Set
				Me.summaryField = Value
				Me.RaisePropertyChanged("Summary")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Type() As String
			Get
				Return Me.typeField
			End Get
			Set
				Me.typeField = Value
				Me.RaisePropertyChanged("Type")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Status() As String
			Get
				Return Me.statusField
			End Get
			Set
				Me.statusField = Value
				Me.RaisePropertyChanged("Status")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMMaskableDate
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Each part of the date is kept as its own string, so Year, Month and Day can each be
		''' empty, Nothing or non-numeric independently, and no part is checked against the others;
		''' a value such as Year "1980" with Month and Day left Nothing is held as given.
		''' </summary>
		Private yearField As String
		
		Private monthField As String
		
		Private dayField As String
		
		'''<remarks/>
		Public Property Year() As String
			Get
				Return Me.yearField
			End Get
			Set
				Me.yearField = Value
				Me.RaisePropertyChanged("Year")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Month() As String
			Get
				Return Me.monthField
			End Get
			Set
				Me.monthField = Value
				Me.RaisePropertyChanged("Month")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Day() As String
			Get
				Return Me.dayField
			End Get
			Set
				Me.dayField = Value
				Me.RaisePropertyChanged("Day")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class IAMVerifiedInput
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Holds the same Name, Address, SSN and HomePhone members as IAMInputCorrected, plus
		''' DriverLicenseNumber, Email and DeliveryPointBarcode, which are all strings.
		''' </summary>
		Private nameField As [Name]
		
		Private addressField As AddressType
		
		Private sSNField As String
		
		Private homePhoneField As String
		
		''' <summary>
		''' Unlike the other members, the birth date is a nested object, so it is written as a child
		''' element with separate Year, Month and Day parts, and reading DOB.Year fails if DOB was
		''' never set.
		''' </summary>
		Private dOBField As IAMMaskableDate
		
		Private driverLicenseNumberField As String
		
		Private emailField As String
		
		Private deliveryPointBarcodeField As String
		
		'''<remarks/>
		Public Property [Name]() As [Name]
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = Value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Address() As AddressType
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = Value
				Me.RaisePropertyChanged("Address")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = Value
				Me.RaisePropertyChanged("SSN")
			End Set
		End Property
		
		'''<remarks/>
		Public Property HomePhone() As String
			Get
				Return Me.homePhoneField
			End Get
			Set
				Me.homePhoneField = Value
				Me.RaisePropertyChanged("HomePhone")
			End Set
		End Property
		
		'''<remarks/>
		Public Property DOB() As IAMMaskableDate
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = Value
				Me.RaisePropertyChanged("DOB")
			End Set
		End Property
		
		'''<remarks/>
		Public Property DriverLicenseNumber() As String
			Get
				Return Me.driverLicenseNumberField
			End Get
			Set
				Me.driverLicenseNumberField = Value
				Me.RaisePropertyChanged("DriverLicenseNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = Value
				Me.RaisePropertyChanged("Email")
			End Set
		End Property
		
		'''<remarks/>
		Public Property DeliveryPointBarcode() As String
			Get
				Return Me.deliveryPointBarcodeField
			End Get
			Set
				Me.deliveryPointBarcodeField = Value
				Me.RaisePropertyChanged("DeliveryPointBarcode")
			End Set
		End Property
		
		''' <summary>
		''' Same event pattern as the other classes: one event for all properties, told apart by the
		''' name carried in the PropertyChangedEventArgs.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Every setter in this class routes through here, so this is the single place where change
		''' notifications for the eight members are raised.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
End Namespace
