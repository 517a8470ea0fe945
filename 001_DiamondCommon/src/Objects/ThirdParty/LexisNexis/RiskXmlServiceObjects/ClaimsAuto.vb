' Defines data classes that XmlSerializer maps to and from XML in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace, and these classes nest one another.
' InsAutoCheckResult holds an InsAutoCheckVHR, ClaimsAutoSearchRespDataType holds an incident, a
' policy, a subject list and a vehicle, and each CDISSubject holds CDISClassificationType entries.
' The serializer fills objects through the public setters when reading and reads the getters when
' writing, so the attributes on each property fix element names, nesting and order. Every setter
' stores into its private backing field and then raises PropertyChanged with that property's name.
' Value-type members paired with a Specified flag are written only while the flag is True, so
' callers must set both.
Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	''' <summary>
	''' Each class here carries the same attributes: XmlType places its elements in the ruleplan
	''' namespace, DebuggerStepThrough makes the debugger step over its members, and Serializable
	''' also allows runtime serialization outside XML.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsAutoCheckVHR
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' An Integer defaults to 0, so without countFieldSpecified a received 0 and an absent
		''' Count look the same.
		''' </summary>
		Private countField As Integer
		
		''' <summary>
		''' XmlSerializer writes Count only while this is True, and sets it to True when it reads a
		''' Count element.
		''' </summary>
		Private countFieldSpecified As Boolean
		
		Private levelField As String
		
		Private vehiclesField() As InsExperianAutoCheckVehicle
		
		''' <summary>
		''' Assigning Count leaves CountSpecified unchanged. For example, setting Count = 3 while
		''' CountSpecified is still False writes no Count element at all.
		''' </summary>
		Public Property Count() As Integer
			Get
				Return Me.countField
			End Get
			Set
				Me.countField = value
				Me.RaisePropertyChanged("Count")
			End Set
		End Property
		
		''' <summary>
		''' XmlIgnore keeps the flag itself out of the XML. The serializer links it to Count only
		''' through the name pattern Count plus Specified, so renaming either property breaks the
		''' pairing.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property CountSpecified() As Boolean
			Get
				Return Me.countFieldSpecified
			End Get
			Set
				Me.countFieldSpecified = value
				Me.RaisePropertyChanged("CountSpecified")
			End Set
		End Property
		
		Public Property Level() As String
			Get
				Return Me.levelField
			End Get
			Set
				Me.levelField = value
				Me.RaisePropertyChanged("Level")
			End Set
		End Property
		
		''' <summary>
		''' Written as a Vehicles wrapper element with one Vehicle child per array item, and a
		''' Nothing array writes no wrapper. IsNullable false means no xsi:nil element is produced
		''' for a Nothing item.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)> _
		Public Property Vehicles() As InsExperianAutoCheckVehicle()
			Get
				Return Me.vehiclesField
			End Get
			Set
				Me.vehiclesField = value
				Me.RaisePropertyChanged("Vehicles")
			End Set
		End Property
		
		''' <summary>
		''' Declared against the INotifyPropertyChanged interface so that binding code can subscribe
		''' without knowing the concrete class.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Every setter calls this after storing the field, so handlers already see the new value.
		''' It fires on each assignment, even when the value is unchanged. RaiseEvent does nothing
		''' when no handler is attached, and Protected lets derived classes raise the same event.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Pairs a vehicle history block with transaction details. No member uses Order, so neither
	''' element needs an explicit position.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class InsAutoCheckResult
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private autoCheckVHRField As InsAutoCheckVHR
		
		Private transactionDetailsExField As TransactionDetailsEx
		
		Public Property AutoCheckVHR() As InsAutoCheckVHR
			Get
				Return Me.autoCheckVHRField
			End Get
			Set
				Me.autoCheckVHRField = value
				Me.RaisePropertyChanged("AutoCheckVHR")
			End Set
		End Property
		
		Public Property TransactionDetailsEx() As TransactionDetailsEx
			Get
				Return Me.transactionDetailsExField
			End Get
			Set
				Me.transactionDetailsExField = value
				Me.RaisePropertyChanged("TransactionDetailsEx")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Every element here has an explicit Order. Once any member of a type uses Order,
	''' XmlSerializer requires it on all of them, so a new property added without Order makes the
	''' serializer throw when it builds the mapping. Elements are written in ascending Order:
	''' Number, EfectiveDate, ExpirationDate, AutoType, CarrierName.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class ClaimsAutoPolicyType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private numberField As String
		
		Private efectiveDateField As PrecisionDateTime
		
		Private expirationDateField As PrecisionDateTime
		
		Private autoTypeField As String
		
		Private carrierNameField As String
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
		Public Property Number() As String
			Get
				Return Me.numberField
			End Get
			Set
				Me.numberField = value
				Me.RaisePropertyChanged("Number")
			End Set
		End Property
		
		''' <summary>
		''' The element name comes from the property name exactly as spelled, EfectiveDate. Renaming
		''' this property changes which XML element it reads and writes.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
		Public Property EfectiveDate() As PrecisionDateTime
			Get
				Return Me.efectiveDateField
			End Get
			Set
				Me.efectiveDateField = value
				Me.RaisePropertyChanged("EfectiveDate")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
		Public Property ExpirationDate() As PrecisionDateTime
			Get
				Return Me.expirationDateField
			End Get
			Set
				Me.expirationDateField = value
				Me.RaisePropertyChanged("ExpirationDate")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
		Public Property AutoType() As String
			Get
				Return Me.autoTypeField
			End Get
			Set
				Me.autoTypeField = value
				Me.RaisePropertyChanged("AutoType")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
		Public Property CarrierName() As String
			Get
				Return Me.carrierNameField
			End Get
			Set
				Me.carrierNameField = value
				Me.RaisePropertyChanged("CarrierName")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Groups one incident, one policy, a subject list and one vehicle into a single response
	''' record. Order values 0 to 3 make them appear in that sequence.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class ClaimsAutoSearchRespDataType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private incidentField As EnhancedSearchIncidentType
		
		Private policyField As ClaimsAutoPolicyType
		
		Private subjectsField() As CDISSubject
		
		Private vehicleField As CDISVehicle
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
		Public Property Incident() As EnhancedSearchIncidentType
			Get
				Return Me.incidentField
			End Get
			Set
				Me.incidentField = value
				Me.RaisePropertyChanged("Incident")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
		Public Property Policy() As ClaimsAutoPolicyType
			Get
				Return Me.policyField
			End Get
			Set
				Me.policyField = value
				Me.RaisePropertyChanged("Policy")
			End Set
		End Property
		
		''' <summary>
		''' XmlArray with XmlArrayItem produces a Subjects wrapper that contains Subject elements.
		''' This differs from the repeated, unwrapped arrays inside CDISSubject, so the two shapes
		''' are not interchangeable.
		''' </summary>
		<System.Xml.Serialization.XmlArrayAttribute(Order:=2), _
		 System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)> _
		Public Property Subjects() As CDISSubject()
			Get
				Return Me.subjectsField
			End Get
			Set
				Me.subjectsField = value
				Me.RaisePropertyChanged("Subjects")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
		Public Property Vehicle() As CDISVehicle
			Get
				Return Me.vehicleField
			End Get
			Set
				Me.vehicleField = value
				Me.RaisePropertyChanged("Vehicle")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Describes one incident as loss type, date, city and state, in that element order. The date
	''' uses the same PrecisionDateTime type as the policy dates.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class EnhancedSearchIncidentType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private lossTypeField As String
		
		Private dOLField As PrecisionDateTime
		
		Private cityField As String
		
		Private stateField As String
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
		Public Property LossType() As String
			Get
				Return Me.lossTypeField
			End Get
			Set
				Me.lossTypeField = value
				Me.RaisePropertyChanged("LossType")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
		Public Property DOL() As PrecisionDateTime
			Get
				Return Me.dOLField
			End Get
			Set
				Me.dOLField = value
				Me.RaisePropertyChanged("DOL")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
		Public Property City() As String
			Get
				Return Me.cityField
			End Get
			Set
				Me.cityField = value
				Me.RaisePropertyChanged("City")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
		Public Property State() As String
			Get
				Return Me.stateField
			End Get
			Set
				Me.stateField = value
				Me.RaisePropertyChanged("State")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Order values 0 through 15 fix this record's element sequence. Gender, Relationship and
	''' VehicleOperatorIndicator are enums, whose fields always hold a value (0 by default), so each
	''' has a Specified flag to mark whether it was actually present.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class CDISSubject
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private classificationField() As CDISClassificationType
		
		Private nameField As CDISNameType
		
		Private unitNumberField As String
		
		''' <summary>
		''' DOB has no Specified flag, so it is always written. If it is never set, it holds the
		''' Date default of midnight on 1 January of year 1.
		''' </summary>
		Private dOBField As [Date]
		
		Private genderField As GenderEnum
		
		Private genderFieldSpecified As Boolean
		
		Private relationshipField As RelationshipTypeEnum
		
		Private relationshipFieldSpecified As Boolean
		
		Private relationshipDescriptionField As String
		
		Private sSNField As String
		
		Private lexIDField As String
		
		Private ageField As String
		
		Private uniqueIdField As String
		
		Private addressField() As CDISAddress
		
		''' <summary>
		''' Each enum entry in this array is written as its own TelephoneType element, using that
		''' enum member's XML name.
		''' </summary>
		Private telephoneTypeField() As TelephoneTypeEnum
		
		Private driversLicenseTypeField() As CDISDriversLicenseType
		
		Private vehicleOperatorIndicatorField As VehicleOperatorIndicatorEnum
		
		Private vehicleOperatorIndicatorFieldSpecified As Boolean
		
		Private driversLicensesField() As DriversLicense
		
		''' <summary>
		''' XmlElement on an array writes each item as a repeated Classification element directly
		''' inside the subject, with no wrapper. Two classifications produce two sibling
		''' Classification elements.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("Classification", Order:=0)> _
		Public Property Classification() As CDISClassificationType()
			Get
				Return Me.classificationField
			End Get
			Set
				Me.classificationField = value
				Me.RaisePropertyChanged("Classification")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)> _
		Public Property Name() As CDISNameType
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = value
				Me.RaisePropertyChanged("Name")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)> _
		Public Property UnitNumber() As String
			Get
				Return Me.unitNumberField
			End Get
			Set
				Me.unitNumberField = value
				Me.RaisePropertyChanged("UnitNumber")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=3)> _
		Public Property DOB() As [Date]
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = value
				Me.RaisePropertyChanged("DOB")
			End Set
		End Property
		
		''' <summary>
		''' Setting Gender alone leaves GenderSpecified False, so the element is skipped on output.
		''' Set GenderSpecified to True as well for the value to appear.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)> _
		Public Property Gender() As GenderEnum
			Get
				Return Me.genderField
			End Get
			Set
				Me.genderField = value
				Me.RaisePropertyChanged("Gender")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property GenderSpecified() As Boolean
			Get
				Return Me.genderFieldSpecified
			End Get
			Set
				Me.genderFieldSpecified = value
				Me.RaisePropertyChanged("GenderSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Follows the same rule as Gender: Relationship is written only when RelationshipSpecified
		''' is True. RelationshipDescription is a separate String element that has no such flag.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=5)> _
		Public Property Relationship() As RelationshipTypeEnum
			Get
				Return Me.relationshipField
			End Get
			Set
				Me.relationshipField = value
				Me.RaisePropertyChanged("Relationship")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property RelationshipSpecified() As Boolean
			Get
				Return Me.relationshipFieldSpecified
			End Get
			Set
				Me.relationshipFieldSpecified = value
				Me.RaisePropertyChanged("RelationshipSpecified")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=6)> _
		Public Property RelationshipDescription() As String
			Get
				Return Me.relationshipDescriptionField
			End Get
			Set
				Me.relationshipDescriptionField = value
				Me.RaisePropertyChanged("RelationshipDescription")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=7)> _
		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = value
				Me.RaisePropertyChanged("SSN")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=8)> _
		Public Property LexID() As String
			Get
				Return Me.lexIDField
			End Get
			Set
				Me.lexIDField = value
				Me.RaisePropertyChanged("LexID")
			End Set
		End Property
		
		''' <summary>
		''' Kept as a String mapped to the nonNegativeInteger data type, so the digits pass through
		''' as text and a value larger than Integer allows cannot overflow. This setter does no
		''' numeric check.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger", Order:=9)> _
		Public Property Age() As String
			Get
				Return Me.ageField
			End Get
			Set
				Me.ageField = value
				Me.RaisePropertyChanged("Age")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=10)> _
		Public Property UniqueId() As String
			Get
				Return Me.uniqueIdField
			End Get
			Set
				Me.uniqueIdField = value
				Me.RaisePropertyChanged("UniqueId")
			End Set
		End Property
		
		''' <summary>
		''' Like Classification, Address items repeat as sibling Address elements with no wrapper
		''' element.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("Address", Order:=11)> _
		Public Property Address() As CDISAddress()
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = value
				Me.RaisePropertyChanged("Address")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute("TelephoneType", Order:=12)> _
		Public Property TelephoneType() As TelephoneTypeEnum()
			Get
				Return Me.telephoneTypeField
			End Get
			Set
				Me.telephoneTypeField = value
				Me.RaisePropertyChanged("TelephoneType")
			End Set
		End Property
		
		''' <summary>
		''' DriversLicenseType items also repeat unwrapped, as sibling DriversLicenseType elements.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute("DriversLicenseType", Order:=13)> _
		Public Property DriversLicenseType() As CDISDriversLicenseType()
			Get
				Return Me.driversLicenseTypeField
			End Get
			Set
				Me.driversLicenseTypeField = value
				Me.RaisePropertyChanged("DriversLicenseType")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlElementAttribute(Order:=14)> _
		Public Property VehicleOperatorIndicator() As VehicleOperatorIndicatorEnum
			Get
				Return Me.vehicleOperatorIndicatorField
			End Get
			Set
				Me.vehicleOperatorIndicatorField = value
				Me.RaisePropertyChanged("VehicleOperatorIndicator")
			End Set
		End Property
		
		''' <summary>
		''' Pairs with VehicleOperatorIndicator in the same way CountSpecified pairs with Count. It
		''' defaults to False, so the indicator is omitted until this flag is set.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()> _
		Public Property VehicleOperatorIndicatorSpecified() As Boolean
			Get
				Return Me.vehicleOperatorIndicatorFieldSpecified
			End Get
			Set
				Me.vehicleOperatorIndicatorFieldSpecified = value
				Me.RaisePropertyChanged("VehicleOperatorIndicatorSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Unlike DriversLicenseType above, this uses XmlArray, so its items sit inside a
		''' DriversLicenses wrapper as DriversLicense elements.
		''' </summary>
		<System.Xml.Serialization.XmlArrayAttribute(Order:=15), _
		 System.Xml.Serialization.XmlArrayItemAttribute("DriversLicense", IsNullable:=false)> _
		Public Property DriversLicenses() As DriversLicense()
			Get
				Return Me.driversLicensesField
			End Get
			Set
				Me.driversLicensesField = value
				Me.RaisePropertyChanged("DriversLicenses")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
	''' <summary>
	''' Maps to one element whose attribute and text content carry the two values. For example, Code
	''' "X" with Value "Y", used from CDISSubject, serializes as a Classification element with
	''' attribute Code="X" and text Y.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
	 System.SerializableAttribute(), _
	 System.Diagnostics.DebuggerStepThroughAttribute(), _
	 System.ComponentModel.DesignerCategoryAttribute("code"), _
	 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
	Public Class CDISClassificationType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private codeField As String
		
		Private valueField As String
		
		''' <summary>
		''' XmlAttribute puts Code on the element itself rather than in a child element, and a
		''' Nothing value omits the attribute.
		''' </summary>
		<System.Xml.Serialization.XmlAttributeAttribute()> _
		Public Property Code() As String
			Get
				Return Me.codeField
			End Get
			Set
				Me.codeField = value
				Me.RaisePropertyChanged("Code")
			End Set
		End Property
		
		''' <summary>
		''' XmlText makes Value the element's character content. The serializer allows only one such
		''' text member per class.
		''' </summary>
		<System.Xml.Serialization.XmlTextAttribute()> _
		Public Property Value() As String
			Get
				Return Me.valueField
			End Get
			Set
				Me.valueField = value
				Me.RaisePropertyChanged("Value")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
			Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
End Namespace
