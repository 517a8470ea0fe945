' Holds XML-serializable data objects for building-permit results, transaction details with a cap,
' consumer alerts and weapon-permit records, all in one shared XML namespace. Each class keeps
' private backing fields behind public properties, and every setter stores the value and then
' raises PropertyChanged with the property's name as a literal string. The classes nest: a permit
' result holds an array of permit reports, each report points to permit and contractor info, the
' V2 transaction details carry a transaction cap and an exceptions array, and a weapon record
' holds a CCWPermit. No call order is required; XmlSerializer fills an object by setting its
' public properties as it reads elements.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsBuildingPermitReport
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Reference to a nested object; a change made inside that object raises nothing on this
		''' report, and only replacing the whole reference through PermitInfo does.
		''' </summary>
		Private permitInfoField As InsBuildingPermitResponseInfo
		
		Private contractorInfoField As InsBuildingPermitContractorInfo
		
		''' <summary>
		''' Held as plain text; nothing in this class checks or parses it, so any string the XML
		''' carries is accepted as is.
		''' </summary>
		Private jurisdictionIndicatorField As String
		
		Private recordTypeField As String
		
		'''<remarks/>
		Public Property PermitInfo() As InsBuildingPermitResponseInfo
			Get
				Return Me.permitInfoField
			End Get
			Set
				' The store comes before the event so handlers that read PermitInfo see the new
				' value; there is no equality check, so assigning the same reference again still
				' raises the event.
				Me.permitInfoField = value
				' The string must match the property name exactly, because listeners use it to
				' know which property changed; renaming the property without changing this string
				' would send a stale name.
				RaisePropertyChanged("PermitInfo")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ContractorInfo() As InsBuildingPermitContractorInfo
			Get
				Return Me.contractorInfoField
			End Get
			Set
				Me.contractorInfoField = value
				RaisePropertyChanged("ContractorInfo")
			End Set
		End Property
		
		'''<remarks/>
		Public Property JurisdictionIndicator() As String
			Get
				Return Me.jurisdictionIndicatorField
			End Get
			Set
				Me.jurisdictionIndicatorField = value
				RaisePropertyChanged("JurisdictionIndicator")
			End Set
		End Property
		
		'''<remarks/>
		Public Property RecordType() As String
			Get
				Return Me.recordTypeField
			End Get
			Set
				Me.recordTypeField = value
				RaisePropertyChanged("RecordType")
			End Set
		End Property
		
		''' <summary>
		''' Lets binding code and other listeners subscribe to changes; until a handler is attached,
		''' raising it has no effect.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Shared by every setter in this class; it is Protected so a derived class or another
		''' Partial part can raise the same event, and RaiseEvent does nothing when no handler is
		''' attached.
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
	Partial Public Class InsBuildingPermitResult
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private addressField As AddressType
		
		Private nameField As Name
		
		''' <summary>
		''' Year and age values stay strings; any conversion to a number is left to the code that
		''' reads them, and an empty or non-numeric string reaches that code unchanged.
		''' </summary>
		Private roofYearField As String
		
		Private yearBuiltField As String
		
		Private accountNumberField As String
		
		Private ageofRoofField As String
		
		Private confidenceLevelField As String
		
		''' <summary>
		''' Stays Nothing until set or until a PermitReports element is read, so an absent element
		''' leaves Nothing rather than an empty array.
		''' </summary>
		Private permitReportsField() As InsBuildingPermitReport
		
		Private transactionDetailsExField As TransactionDetailsEx
		
		'''<remarks/>
		Public Property Address() As AddressType
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = value
				RaisePropertyChanged("Address")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Name() As Name
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = value
				RaisePropertyChanged("Name")
			End Set
		End Property
		
		'''<remarks/>
		Public Property RoofYear() As String
			Get
				Return Me.roofYearField
			End Get
			Set
				Me.roofYearField = value
				RaisePropertyChanged("RoofYear")
			End Set
		End Property
		
		'''<remarks/>
		Public Property YearBuilt() As String
			Get
				Return Me.yearBuiltField
			End Get
			Set
				Me.yearBuiltField = value
				RaisePropertyChanged("YearBuilt")
			End Set
		End Property
		
		'''<remarks/>
		Public Property AccountNumber() As String
			Get
				Return Me.accountNumberField
			End Get
			Set
				Me.accountNumberField = value
				RaisePropertyChanged("AccountNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property AgeofRoof() As String
			Get
				Return Me.ageofRoofField
			End Get
			Set
				Me.ageofRoofField = value
				RaisePropertyChanged("AgeofRoof")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ConfidenceLevel() As String
			Get
				Return Me.confidenceLevelField
			End Get
			Set
				Me.confidenceLevelField = value
				RaisePropertyChanged("ConfidenceLevel")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("PermitReport", IsNullable:=false)>  _
		Public Property PermitReports() As InsBuildingPermitReport()
			Get
				Return Me.permitReportsField
			End Get
			Set
				' Replaces the whole array; writing into an element of the returned array changes
				' the content without any PropertyChanged event. On serialization it becomes a
				' PermitReports element with one PermitReport child per entry, and IsNullable
				' false keeps Nothing entries from being written as nil elements.
				Me.permitReportsField = value
				RaisePropertyChanged("PermitReports")
			End Set
		End Property
		
		'''<remarks/>
		Public Property TransactionDetailsEx() As TransactionDetailsEx
			Get
				Return Me.transactionDetailsExField
			End Get
			Set
				Me.transactionDetailsExField = value
				RaisePropertyChanged("TransactionDetailsEx")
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
	Partial Public Class LEIRTransactionCap
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' An Integer cannot hold Nothing, so whether Maximum appears in the XML is decided by
		''' maximumFieldSpecified, not by the value.
		''' </summary>
		Private maximumField As Integer
		
		''' <summary>
		''' XmlSerializer pairs this flag with Maximum through the Specified suffix: when False, the
		''' Maximum element is left out on write, and on read it becomes True only when the element
		''' is present. Example: Maximum = 0 with the flag False writes no element; Maximum = 0 with
		''' the flag True writes a Maximum element holding 0.
		''' </summary>
		Private maximumFieldSpecified As Boolean
		
		Private countField As Integer
		
		''' <summary>
		''' Same pairing for Count: after a read, False means the Count element was missing, while
		''' True with Count 0 means the XML held 0.
		''' </summary>
		Private countFieldSpecified As Boolean
		
		''' <summary>
		''' Starts False to agree with DefaultValue(false) on AllowAboveMax, so a new object and one
		''' read from XML without that element hold the same value.
		''' </summary>
		Private allowAboveMaxField As Boolean = false
		
		'''<remarks/>
		Public Property Maximum() As Integer
			Get
				Return Me.maximumField
			End Get
			Set
				' Setting Maximum does not set MaximumSpecified; a caller building a request must
				' set both, or the value is dropped when serialized.
				Me.maximumField = value
				RaisePropertyChanged("Maximum")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property MaximumSpecified() As Boolean
			Get
				Return Me.maximumFieldSpecified
			End Get
			Set
				Me.maximumFieldSpecified = value
				RaisePropertyChanged("MaximumSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Count() As Integer
			Get
				Return Me.countField
			End Get
			Set
				Me.countField = value
				RaisePropertyChanged("Count")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property CountSpecified() As Boolean
			Get
				Return Me.countFieldSpecified
			End Get
			Set
				Me.countFieldSpecified = value
				RaisePropertyChanged("CountSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.ComponentModel.DefaultValueAttribute(false)>  _
		Public Property AllowAboveMax() As Boolean
			Get
				Return Me.allowAboveMaxField
			End Get
			Set
				' Because of DefaultValue(false), XmlSerializer writes AllowAboveMax only when it
				' is True; False is omitted on write and comes back as the initial False on read.
				Me.allowAboveMaxField = value
				RaisePropertyChanged("AllowAboveMax")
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
	Partial Public Class TransactionDetailsV2Ex
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' The base transaction details; status, message, id, exceptions and cap sit beside this
		''' object in the same class rather than inside it.
		''' </summary>
		Private transactionDetailsField As TransactionDetails
		
		Private processingStatusField As String
		
		Private processingMessageField As String
		
		Private transactionIdField As String
		
		''' <summary>
		''' Serialized as an Exceptions element with one Item child per entry; it stays Nothing when
		''' the element is absent.
		''' </summary>
		Private exceptionsField() As WsException
		
		''' <summary>
		''' Nothing when no TransactionCap element was read, so its Maximum and Count are only
		''' reachable after a check for Nothing.
		''' </summary>
		Private transactionCapField As LEIRTransactionCap
		
		'''<remarks/>
		Public Property TransactionDetails() As TransactionDetails
			Get
				Return Me.transactionDetailsField
			End Get
			Set
				Me.transactionDetailsField = value
				RaisePropertyChanged("TransactionDetails")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ProcessingStatus() As String
			Get
				Return Me.processingStatusField
			End Get
			Set
				Me.processingStatusField = value
				RaisePropertyChanged("ProcessingStatus")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ProcessingMessage() As String
			Get
				Return Me.processingMessageField
			End Get
			Set
				Me.processingMessageField = value
				RaisePropertyChanged("ProcessingMessage")
			End Set
		End Property
		
		'''<remarks/>
		Public Property TransactionId() As String
			Get
				Return Me.transactionIdField
			End Get
			Set
				Me.transactionIdField = value
				RaisePropertyChanged("TransactionId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("Item", IsNullable:=false)>  _
		Public Property Exceptions() As WsException()
			Get
				Return Me.exceptionsField
			End Get
			Set
				Me.exceptionsField = value
				RaisePropertyChanged("Exceptions")
			End Set
		End Property
		
		'''<remarks/>
		Public Property TransactionCap() As LEIRTransactionCap
			Get
				Return Me.transactionCapField
			End Get
			Set
				Me.transactionCapField = value
				RaisePropertyChanged("TransactionCap")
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
	Partial Public Class InsConsumerAlert
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private alertField As String
		
		Private codeField As String
		
		Private messageField As String
		
		''' <summary>
		''' Date is bracketed because it is a Visual Basic keyword. As a value type with no
		''' Specified flag, it keeps Date.MinValue when no Date element is read, and it is always
		''' written on serialization.
		''' </summary>
		Private dateField As [Date]
		
		'''<remarks/>
		Public Property Alert() As String
			Get
				Return Me.alertField
			End Get
			Set
				Me.alertField = value
				RaisePropertyChanged("Alert")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Code() As String
			Get
				Return Me.codeField
			End Get
			Set
				Me.codeField = value
				RaisePropertyChanged("Code")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Message() As String
			Get
				Return Me.messageField
			End Get
			Set
				Me.messageField = value
				RaisePropertyChanged("Message")
			End Set
		End Property
		
		'''<remarks/>
		Public Property [Date]() As [Date]
			Get
				Return Me.dateField
			End Get
			Set
				Me.dateField = value
				' The event name is Date without brackets, which is how listeners see the property
				' name.
				RaisePropertyChanged("Date")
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
	Partial Public Class FcraInsWeaponRecord
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private uniqueIdField As String
		
		Private lexIdField As String
		
		Private stateCodeField As String
		
		Private stateNameField As String
		
		Private occupationField As String
		
		Private sexField As String
		
		''' <summary>
		''' Held as plain text like the other string properties, and serialized the same way.
		''' </summary>
		Private sSNField As String
		
		Private raceField As String
		
		''' <summary>
		''' Nested permit object; Nothing when the record carries no Permit element.
		''' </summary>
		Private permitField As CCWPermit
		
		''' <summary>
		''' A value type with no Specified flag, so a missing DOB element leaves Date.MinValue and
		''' the value is always written when serializing.
		''' </summary>
		Private dOBField As [Date]
		
		Private nameField As Name
		
		''' <summary>
		''' Declared as AddressGeoType, a different type from the AddressType that
		''' InsBuildingPermitResult uses.
		''' </summary>
		Private addressField As AddressGeoType
		
		Private consumerStatementsField() As InsConsumerStatement
		
		'''<remarks/>
		Public Property UniqueId() As String
			Get
				Return Me.uniqueIdField
			End Get
			Set
				Me.uniqueIdField = value
				RaisePropertyChanged("UniqueId")
			End Set
		End Property
		
		'''<remarks/>
		Public Property LexId() As String
			Get
				Return Me.lexIdField
			End Get
			Set
				Me.lexIdField = value
				RaisePropertyChanged("LexId")
			End Set
		End Property
		
		'''<remarks/>
		Public Property StateCode() As String
			Get
				Return Me.stateCodeField
			End Get
			Set
				Me.stateCodeField = value
				RaisePropertyChanged("StateCode")
			End Set
		End Property
		
		'''<remarks/>
		Public Property StateName() As String
			Get
				Return Me.stateNameField
			End Get
			Set
				Me.stateNameField = value
				RaisePropertyChanged("StateName")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Occupation() As String
			Get
				Return Me.occupationField
			End Get
			Set
				Me.occupationField = value
				RaisePropertyChanged("Occupation")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Sex() As String
			Get
				Return Me.sexField
			End Get
			Set
				Me.sexField = value
				RaisePropertyChanged("Sex")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SSN() As String
			Get
				Return Me.sSNField
			End Get
			Set
				Me.sSNField = value
				RaisePropertyChanged("SSN")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Race() As String
			Get
				Return Me.raceField
			End Get
			Set
				Me.raceField = value
				RaisePropertyChanged("Race")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Permit() As CCWPermit
			Get
				Return Me.permitField
			End Get
			Set
				Me.permitField = value
				RaisePropertyChanged("Permit")
			End Set
		End Property
		
		'''<remarks/>
		Public Property DOB() As [Date]
			Get
				Return Me.dOBField
			End Get
			Set
				Me.dOBField = value
				RaisePropertyChanged("DOB")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Name() As Name
			Get
				Return Me.nameField
			End Get
			Set
				Me.nameField = value
				RaisePropertyChanged("Name")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Address() As AddressGeoType
			Get
				Return Me.addressField
			End Get
			Set
				Me.addressField = value
				RaisePropertyChanged("Address")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=false)>  _
		Public Property ConsumerStatements() As InsConsumerStatement()
			Get
				Return Me.consumerStatementsField
			End Get
			Set
				' Serialized as a ConsumerStatements element with one ConsumerStatement child per
				' entry; Nothing entries are not written as nil elements, and an absent element
				' leaves the array Nothing.
				Me.consumerStatementsField = value
				RaisePropertyChanged("ConsumerStatements")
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
	Partial Public Class CCWPermit
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private permitNumberField As String
		
		Private permitTypeField As String
		
		Private weaponTypeField As String
		
		''' <summary>
		''' Both dates are value types with no Specified flag, so a missing element reads back as
		''' Date.MinValue and both are always written; a reader cannot tell a missing date from a
		''' stored Date.MinValue.
		''' </summary>
		Private registrationDateField As [Date]
		
		Private expirationDateField As [Date]
		
		'''<remarks/>
		Public Property PermitNumber() As String
			Get
				Return Me.permitNumberField
			End Get
			Set
				Me.permitNumberField = value
				RaisePropertyChanged("PermitNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property PermitType() As String
			Get
				Return Me.permitTypeField
			End Get
			Set
				Me.permitTypeField = value
				RaisePropertyChanged("PermitType")
			End Set
		End Property
		
		'''<remarks/>
		Public Property WeaponType() As String
			Get
				Return Me.weaponTypeField
			End Get
			Set
				Me.weaponTypeField = value
				RaisePropertyChanged("WeaponType")
			End Set
		End Property
		
		'''<remarks/>
		Public Property RegistrationDate() As [Date]
			Get
				Return Me.registrationDateField
			End Get
			Set
				Me.registrationDateField = value
				RaisePropertyChanged("RegistrationDate")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ExpirationDate() As [Date]
			Get
				Return Me.expirationDateField
			End Get
			Set
				Me.expirationDateField = value
				RaisePropertyChanged("ExpirationDate")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' As in the other classes, the event argument carries only the property name and
			' neither the old nor the new value, so a listener must read the property to get the
			' new value.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
	
End Namespace
