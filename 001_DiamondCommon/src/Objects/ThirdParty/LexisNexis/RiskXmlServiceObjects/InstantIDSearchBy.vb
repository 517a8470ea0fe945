' These classes hold the fields of several inquiry requests so that XmlSerializer can turn them
' into XML elements in the ruleplan namespace declared on each type. Every class keeps each value
' in a private backing field behind a public property. Each setter stores the value and then
' raises PropertyChanged with that property's name, so anything bound to an instance sees every
' edit. The requests nest as follows: InquiryVehicleIdentification holds a VINSearchBy, which
' holds a VINSearchBySubjects with one PrimarySubject; InquiryPhysiciansInfo holds a
' PhysiciansInfoSearchBy, which holds a PhysiciansInfoSearchBySubjects with one Physician;
' InquiryClaimsDataFill holds flat claim fields plus a ClaimsDataFillSearchBy. No property checks
' or normalizes its input, and instances share no state.
Imports System.Xml.Serialization

Imports System
Imports System.ComponentModel
Imports System.Web.Services
Imports Newtonsoft.Json
Imports Diamond.Common.Objects.ThirdParty.LexisNexis
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.Common.Enums
Imports Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	
	''' <summary>
	''' Search criteria for an identity inquiry. This type is declared without AnonymousType, so it
	''' is a named schema type that other elements can refer to. The Inquiry* and *Subjects classes
	''' below set AnonymousType:=true, so they exist only as the content of the element that holds
	''' them.
	''' </summary>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class InstantIDSearchBy
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Stays Nothing until a caller assigns an array. The getter returns this same array
		''' instance, so a caller who edits its items changes the object directly, and no
		''' PropertyChanged event is raised for that.
		''' </summary>
		Private subjectsField() As IdentificationType
		
		Private addressesField() As IdentificationType
		
		Private emailField As String
		
		Private channelField As String
		
		Private incomeField As String
		
		Private ownOrRentField As String
		
		Private locationIdentifierField As String
		
		Private otherApplicationIdentifier1Field As String
		
		Private otherApplicationIdentifier2Field As String
		
		Private otherApplicationIdentifier3Field As String
		
		Private applicationDateTimeField As PrecisionDateTime
		
		''' <summary>
		''' Serialized as a wrapper element named after the property, with one Subject element per
		''' entry. IsNullable:=false means a Nothing entry is written as no element at all rather
		''' than as an element marked nil. An empty array gives an empty wrapper.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
		Public Property Subjects() As IdentificationType()
			Get
				Return Me.subjectsField
			End Get
			Set
				' The setter does not compare the old and new values. Assigning the same array
				' twice therefore stores it twice and raises two PropertyChanged events.
				Me.subjectsField = value
				Me.RaisePropertyChanged("Subjects")
			End Set
		End Property
		
		''' <summary>
		''' Same layout as Subjects, except each entry is written as an InsuranceAddress element
		''' inside the Addresses wrapper.
		''' </summary>
		<System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=false)>  _
		Public Property Addresses() As IdentificationType()
			Get
				Return Me.addressesField
			End Get
			Set
				Me.addressesField = value
				Me.RaisePropertyChanged("Addresses")
			End Set
		End Property
		
		''' <summary>
		''' Email and the other string properties below are passed to the XML exactly as given: no
		''' trimming, format check or length limit is applied. Nothing leaves the element out of the
		''' output, and an empty string still produces an empty element.
		''' </summary>
		Public Property Email() As String
			Get
				Return Me.emailField
			End Get
			Set
				Me.emailField = value
				Me.RaisePropertyChanged("Email")
			End Set
		End Property
		
		Public Property Channel() As String
			Get
				Return Me.channelField
			End Get
			Set
				Me.channelField = value
				Me.RaisePropertyChanged("Channel")
			End Set
		End Property
		
		''' <summary>
		''' Income is held as text, not as a number, so any formatting the receiving service expects
		''' has to be done before assignment.
		''' </summary>
		Public Property Income() As String
			Get
				Return Me.incomeField
			End Get
			Set
				Me.incomeField = value
				Me.RaisePropertyChanged("Income")
			End Set
		End Property
		
		Public Property OwnOrRent() As String
			Get
				Return Me.ownOrRentField
			End Get
			Set
				Me.ownOrRentField = value
				Me.RaisePropertyChanged("OwnOrRent")
			End Set
		End Property
		
		Public Property LocationIdentifier() As String
			Get
				Return Me.locationIdentifierField
			End Get
			Set
				Me.locationIdentifierField = value
				Me.RaisePropertyChanged("LocationIdentifier")
			End Set
		End Property
		
		''' <summary>
		''' The three OtherApplicationIdentifier properties have the same behaviour and differ only
		''' in the element name taken from each property name.
		''' </summary>
		Public Property OtherApplicationIdentifier1() As String
			Get
				Return Me.otherApplicationIdentifier1Field
			End Get
			Set
				Me.otherApplicationIdentifier1Field = value
				Me.RaisePropertyChanged("OtherApplicationIdentifier1")
			End Set
		End Property
		
		Public Property OtherApplicationIdentifier2() As String
			Get
				Return Me.otherApplicationIdentifier2Field
			End Get
			Set
				Me.otherApplicationIdentifier2Field = value
				Me.RaisePropertyChanged("OtherApplicationIdentifier2")
			End Set
		End Property
		
		Public Property OtherApplicationIdentifier3() As String
			Get
				Return Me.otherApplicationIdentifier3Field
			End Get
			Set
				Me.otherApplicationIdentifier3Field = value
				Me.RaisePropertyChanged("OtherApplicationIdentifier3")
			End Set
		End Property
		
		''' <summary>
		''' The value is held by reference, and the getter returns that same object. Changes made to
		''' it afterwards reach the serialized output without raising PropertyChanged here.
		''' </summary>
		Public Property ApplicationDateTime() As PrecisionDateTime
			Get
				Return Me.applicationDateTimeField
			End Get
			Set
				Me.applicationDateTimeField = value
				Me.RaisePropertyChanged("ApplicationDateTime")
			End Set
		End Property
		
		''' <summary>
		''' VB backs this event with a hidden delegate field named PropertyChangedEvent, which
		''' RaisePropertyChanged reads directly.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' Copying the delegate into a local first means a listener removed on another thread
			' between the check and the call cannot leave a Nothing delegate to invoke.
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' Not binds looser than Is here, so this reads as "changedHandler is not Nothing".
			' With no listeners attached, the setter simply stores the value.
			If (Not (changedHandler) Is Nothing) Then
				' The name comes from a string literal in each setter. Renaming a property without
				' changing its literal sends listeners a name that no longer matches any property.
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class InquiryVehicleIdentification
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Vehicle-identification request: SearchBy carries the subject, vehicles, parameters and
		''' report type, while OptionId travels beside it as a separate element.
		''' </summary>
		Private searchByField As VINSearchBy
		
		Private optionIdField As IdentificationType
		
		'''<remarks/>
		Public Property SearchBy() As VINSearchBy
			Get
				Return Me.searchByField
			End Get
			Set
				Me.searchByField = value
				Me.RaisePropertyChanged("SearchBy")
			End Set
		End Property
		
		'''<remarks/>
		Public Property OptionId() As IdentificationType
			Get
				Return Me.optionIdField
			End Get
			Set
				Me.optionIdField = value
				Me.RaisePropertyChanged("OptionId")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class VINSearchBy
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private subjectsField As VINSearchBySubjects
		
		''' <summary>
		''' Vehicle entries are written as Vehicle elements under a Vehicles wrapper, and Nothing
		''' entries are skipped, as in InstantIDSearchBy.
		''' </summary>
		Private vehiclesField() As IdentificationType
		
		Private parametersField As Parameters
		
		''' <summary>
		''' An enum is a value type, so a new instance starts at the enum's zero-valued member.
		''' There is no TypeSpecified companion, so this element is always written, even if the
		''' caller never set it.
		''' </summary>
		Private typeField As VINReportTypeEnum
		
		'''<remarks/>
		Public Property Subjects() As VINSearchBySubjects
			Get
				Return Me.subjectsField
			End Get
			Set
				Me.subjectsField = value
				Me.RaisePropertyChanged("Subjects")
			End Set
		End Property
		
		<System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
		Public Property Vehicles() As IdentificationType()
			Get
				Return Me.vehiclesField
			End Get
			Set
				Me.vehiclesField = value
				Me.RaisePropertyChanged("Vehicles")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Parameters() As Parameters
			Get
				Return Me.parametersField
			End Get
			Set
				Me.parametersField = value
				Me.RaisePropertyChanged("Parameters")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Type() As VINReportTypeEnum
			Get
				Return Me.typeField
			End Get
			Set
				Me.typeField = value
				Me.RaisePropertyChanged("Type")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class VINSearchBySubjects
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' This is the only member of the class, and it is serialized in position 0.
		''' </summary>
		Private primarySubjectField As IdentificationType
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property PrimarySubject() As IdentificationType
			Get
				Return Me.primarySubjectField
			End Get
			Set
				Me.primarySubjectField = value
				Me.RaisePropertyChanged("PrimarySubject")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class InquiryPhysiciansInfo
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Physician-information request: SearchBy leads to a single physician identification, and
		''' OptionId sits alongside it.
		''' </summary>
		Private searchByField As PhysiciansInfoSearchBy
		
		Private optionIdField As IdentificationType
		
		'''<remarks/>
		Public Property SearchBy() As PhysiciansInfoSearchBy
			Get
				Return Me.searchByField
			End Get
			Set
				Me.searchByField = value
				Me.RaisePropertyChanged("SearchBy")
			End Set
		End Property
		
		'''<remarks/>
		Public Property OptionId() As IdentificationType
			Get
				Return Me.optionIdField
			End Get
			Set
				Me.optionIdField = value
				Me.RaisePropertyChanged("OptionId")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class PhysiciansInfoSearchBy
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private subjectsField As PhysiciansInfoSearchBySubjects
		
		''' <summary>
		''' The explicit Order:=0 sets the same constraint as in VINSearchBySubjects: any further
		''' serialized member of this class must also declare Order.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property Subjects() As PhysiciansInfoSearchBySubjects
			Get
				Return Me.subjectsField
			End Get
			Set
				Me.subjectsField = value
				Me.RaisePropertyChanged("Subjects")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class PhysiciansInfoSearchBySubjects
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private physicianField As IdentificationType
		
		''' <summary>
		''' Order:=0 again applies, so further members of this class must declare Order as well.
		''' </summary>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property Physician() As IdentificationType
			Get
				Return Me.physicianField
			End Get
			Set
				Me.physicianField = value
				Me.RaisePropertyChanged("Physician")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Public Class InquiryClaimsDataFill
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Claims request fields are kept flat on the inquiry itself, with the search criteria
		''' nested under SearchBy.
		''' </summary>
		Private carrierNameField As String
		
		Private carrierPolicyNumberField As String
		
		Private claimNumberField As String
		
		Private claimStateField As String
		
		Private participantNumberField As String
		
		''' <summary>
		''' A Date defaults to the minimum DateTime value. With no DateofLossSpecified flag, that
		''' default is written whenever the caller never assigns a date.
		''' </summary>
		Private dateofLossField As [Date]
		
		Private participantTypeField As ParticipantTypeEnum
		
		''' <summary>
		''' XmlSerializer pairs this flag with ParticipantType through the XxxSpecified naming rule.
		''' While the flag is False, the ParticipantType element is left out. When incoming XML is
		''' read, the flag is set True if the element was present.
		''' </summary>
		Private participantTypeFieldSpecified As Boolean
		
		Private participantRoleField As ParticipantRoleEnum
		
		Private participantRoleFieldSpecified As Boolean
		
		Private partcipantCarrierNameField As String
		
		Private participantPolicyNumberField As String
		
		Private searchByField As ClaimsDataFillSearchBy
		
		Private optionIdField As IdentificationType
		
		Public Property CarrierName() As String
			Get
				Return Me.carrierNameField
			End Get
			Set
				Me.carrierNameField = value
				Me.RaisePropertyChanged("CarrierName")
			End Set
		End Property
		
		Public Property CarrierPolicyNumber() As String
			Get
				Return Me.carrierPolicyNumberField
			End Get
			Set
				Me.carrierPolicyNumberField = value
				Me.RaisePropertyChanged("CarrierPolicyNumber")
			End Set
		End Property
		
		Public Property ClaimNumber() As String
			Get
				Return Me.claimNumberField
			End Get
			Set
				Me.claimNumberField = value
				Me.RaisePropertyChanged("ClaimNumber")
			End Set
		End Property
		
		Public Property ClaimState() As String
			Get
				Return Me.claimStateField
			End Get
			Set
				Me.claimStateField = value
				Me.RaisePropertyChanged("ClaimState")
			End Set
		End Property
		
		Public Property ParticipantNumber() As String
			Get
				Return Me.participantNumberField
			End Get
			Set
				Me.participantNumberField = value
				Me.RaisePropertyChanged("ParticipantNumber")
			End Set
		End Property
		
		Public Property DateofLoss() As [Date]
			Get
				Return Me.dateofLossField
			End Get
			Set
				Me.dateofLossField = value
				Me.RaisePropertyChanged("DateofLoss")
			End Set
		End Property
		
		''' <summary>
		''' Assigning ParticipantType does not set ParticipantTypeSpecified. For example,
		''' ParticipantType set to some member with the flag still False produces XML without that
		''' element, so callers must set both.
		''' </summary>
		Public Property ParticipantType() As ParticipantTypeEnum
			Get
				Return Me.participantTypeField
			End Get
			Set
				Me.participantTypeField = value
				Me.RaisePropertyChanged("ParticipantType")
			End Set
		End Property
		
		''' <summary>
		''' XmlIgnore keeps the flag itself out of the XML. It exists only to steer whether
		''' ParticipantType is written or to report whether it was read.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ParticipantTypeSpecified() As Boolean
			Get
				Return Me.participantTypeFieldSpecified
			End Get
			Set
				Me.participantTypeFieldSpecified = value
				Me.RaisePropertyChanged("ParticipantTypeSpecified")
			End Set
		End Property
		
		''' <summary>
		''' Works with ParticipantRoleSpecified in the same way: the role is written only when that
		''' flag is True, and setting the role alone leaves the flag unchanged.
		''' </summary>
		Public Property ParticipantRole() As ParticipantRoleEnum
			Get
				Return Me.participantRoleField
			End Get
			Set
				Me.participantRoleField = value
				Me.RaisePropertyChanged("ParticipantRole")
			End Set
		End Property
		
		''' <summary>
		''' Excluded from the XML. A True value means ParticipantRole is emitted, and after reading
		''' incoming XML it shows whether the role element was present.
		''' </summary>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ParticipantRoleSpecified() As Boolean
			Get
				Return Me.participantRoleFieldSpecified
			End Get
			Set
				Me.participantRoleFieldSpecified = value
				Me.RaisePropertyChanged("ParticipantRoleSpecified")
			End Set
		End Property
		
		''' <summary>
		''' The element name is taken from the property name exactly as spelled. Renaming this
		''' property changes the element the receiving service gets.
		''' </summary>
		Public Property PartcipantCarrierName() As String
			Get
				Return Me.partcipantCarrierNameField
			End Get
			Set
				Me.partcipantCarrierNameField = value
				Me.RaisePropertyChanged("PartcipantCarrierName")
			End Set
		End Property
		
		Public Property ParticipantPolicyNumber() As String
			Get
				Return Me.participantPolicyNumberField
			End Get
			Set
				Me.participantPolicyNumberField = value
				Me.RaisePropertyChanged("ParticipantPolicyNumber")
			End Set
		End Property
		
		''' <summary>
		''' Nothing here requires SearchBy or OptionId to be set. Left as Nothing, each is simply
		''' not written, so any rule that they are required rests with the caller.
		''' </summary>
		Public Property SearchBy() As ClaimsDataFillSearchBy
			Get
				Return Me.searchByField
			End Get
			Set
				Me.searchByField = value
				Me.RaisePropertyChanged("SearchBy")
			End Set
		End Property
		
		Public Property OptionId() As IdentificationType
			Get
				Return Me.optionIdField
			End Get
			Set
				Me.optionIdField = value
				Me.RaisePropertyChanged("OptionId")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Each class defines its own copy of this helper. It is Protected, so a derived class can
		''' raise change notifications for properties it adds.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (changedHandler) Is Nothing) Then
				changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
End Namespace
