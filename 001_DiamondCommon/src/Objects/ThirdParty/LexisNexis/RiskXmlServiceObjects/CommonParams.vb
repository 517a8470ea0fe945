' Defines XML-serializable data classes for an insurance risk web service's rule-plan namespace:
' CommonParams holds request-level switches and identifiers, HohType entries are referenced from
' it, and InquiryClaim holds a claim whose Participants each carry VehicleRef and PolicyRef lists.
' Every property setter stores the value and then raises PropertyChanged with the property's name,
' so bound listeners see each assignment. Optional value-type members are paired with XmlIgnore'd
' *Specified flags that XmlSerializer reads when writing and sets when reading. In CommonParams
' and PolicyRef the Order arguments fix element sequence, and XmlSerializer requires that a member
' added to those classes also carry an Order.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class CommonParams
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Integer defaults to 0, so the value alone cannot show whether the caller meant zero or
		''' meant nothing; numberOfVehiclesFieldSpecified carries that distinction.
		''' </summary>
		Private numberOfVehiclesField As Integer
		
		''' <summary>
		''' XmlSerializer writes the NumberOfVehicles element only while this is True, and sets it
		''' to True when it reads that element back.
		''' </summary>
		Private numberOfVehiclesFieldSpecified As Boolean
		
		''' <summary>
		''' Reference-type members like this one have no Specified flag because a Nothing value is
		''' simply left out of the XML.
		''' </summary>
		Private undModelField As String
		
		Private rtgModelField As String
		
		Private excludedDriverField As Boolean
		
		Private excludedDriverFieldSpecified As Boolean
		
		Private variableCollectionField As Boolean
		
		Private variableCollectionFieldSpecified As Boolean
		
		Private lhrOnlyField As Boolean
		
		Private lhrOnlyFieldSpecified As Boolean
		
		Private lhrReportTypeField As LhrReportType
		
		Private lhrReportTypeFieldSpecified As Boolean
		
		Private instantIDOnlyField As Boolean
		
		Private instantIDOnlyFieldSpecified As Boolean
		
		''' <summary>
		''' Each entry is written as its own HeadOfHousehold element with no wrapper, per the
		''' XmlElement attribute on the property below.
		''' </summary>
		Private headOfHouseholdField() As HohType
		
		Private agentStateField As String
		
		Private bypassNcfDupField As Boolean
		
		Private bypassNcfDupFieldSpecified As Boolean
		
		Private policyTypeFormField As String
		
		Private renewalBusinessField As Boolean
		
		Private renewalBusinessFieldSpecified As Boolean
		
		''' <summary>
		''' An enum field starts at its zero-valued member, so RequestingSystemSpecified decides
		''' whether anything is sent at all.
		''' </summary>
		Private requestingSystemField As RequestingSystem
		
		Private requestingSystemFieldSpecified As Boolean
		
		Private ivaOnlyField As Boolean
		
		Private ivaOnlyFieldSpecified As Boolean
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property NumberOfVehicles() As Integer
			Get
				Return Me.numberOfVehiclesField
			End Get
			Set
				' Assigning the value leaves NumberOfVehiclesSpecified unchanged: with
				' NumberOfVehicles = 3 and the flag still False, no element is written; after the
				' flag is set True the output holds <NumberOfVehicles>3</NumberOfVehicles>.
				Me.numberOfVehiclesField = value
				' Raised on every assignment, including one that repeats the current value, and
				' also while XmlSerializer fills the object, since it assigns through these public
				' setters.
				Me.RaisePropertyChanged("NumberOfVehicles")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property NumberOfVehiclesSpecified() As Boolean
			Get
				' Marked XmlIgnore so the flag is never written itself; XmlSerializer finds it
				' only through the Specified naming pattern, so renaming either half of the pair
				' breaks the link.
				Return Me.numberOfVehiclesFieldSpecified
			End Get
			Set
				Me.numberOfVehiclesFieldSpecified = value
				Me.RaisePropertyChanged("NumberOfVehiclesSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property UndModel() As String
			Get
				Return Me.undModelField
			End Get
			Set
				Me.undModelField = value
				Me.RaisePropertyChanged("UndModel")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
		Public Property RtgModel() As String
			Get
				Return Me.rtgModelField
			End Get
			Set
				Me.rtgModelField = value
				Me.RaisePropertyChanged("RtgModel")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
		Public Property ExcludedDriver() As Boolean
			Get
				Return Me.excludedDriverField
			End Get
			Set
				' For Boolean members the flag separates an explicit False from an absent element:
				' ExcludedDriver = False with ExcludedDriverSpecified = True writes
				' <ExcludedDriver>false</ExcludedDriver>, while False with the flag False writes
				' nothing.
				Me.excludedDriverField = value
				Me.RaisePropertyChanged("ExcludedDriver")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ExcludedDriverSpecified() As Boolean
			Get
				Return Me.excludedDriverFieldSpecified
			End Get
			Set
				Me.excludedDriverFieldSpecified = value
				Me.RaisePropertyChanged("ExcludedDriverSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
		Public Property VariableCollection() As Boolean
			Get
				Return Me.variableCollectionField
			End Get
			Set
				' VariableCollection follows the same value-plus-flag rule, so both must be set
				' for the element to reach the request.
				Me.variableCollectionField = value
				Me.RaisePropertyChanged("VariableCollection")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property VariableCollectionSpecified() As Boolean
			Get
				Return Me.variableCollectionFieldSpecified
			End Get
			Set
				Me.variableCollectionFieldSpecified = value
				Me.RaisePropertyChanged("VariableCollectionSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
		Public Property LhrOnly() As Boolean
			Get
				Return Me.lhrOnlyField
			End Get
			Set
				' Like every Boolean here, LhrOnly needs LhrOnlySpecified set True to be written.
				Me.lhrOnlyField = value
				Me.RaisePropertyChanged("LhrOnly")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LhrOnlySpecified() As Boolean
			Get
				Return Me.lhrOnlyFieldSpecified
			End Get
			Set
				Me.lhrOnlyFieldSpecified = value
				Me.RaisePropertyChanged("LhrOnlySpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
		Public Property LhrReportType() As LhrReportType
			Get
				Return Me.lhrReportTypeField
			End Get
			Set
				' An enum is written by its member's serialized name; a number that matches no
				' defined member makes serialization throw InvalidOperationException when the flag
				' is True.
				Me.lhrReportTypeField = value
				Me.RaisePropertyChanged("LhrReportType")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property LhrReportTypeSpecified() As Boolean
			Get
				Return Me.lhrReportTypeFieldSpecified
			End Get
			Set
				Me.lhrReportTypeFieldSpecified = value
				Me.RaisePropertyChanged("LhrReportTypeSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
		Public Property InstantIDOnly() As Boolean
			Get
				Return Me.instantIDOnlyField
			End Get
			Set
				' InstantIDOnly is sent only alongside InstantIDOnlySpecified = True.
				Me.instantIDOnlyField = value
				Me.RaisePropertyChanged("InstantIDOnly")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property InstantIDOnlySpecified() As Boolean
			Get
				Return Me.instantIDOnlyFieldSpecified
			End Get
			Set
				Me.instantIDOnlyFieldSpecified = value
				Me.RaisePropertyChanged("InstantIDOnlySpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute("HeadOfHousehold", IsNullable:=true, Order:=8)>  _
		Public Property HeadOfHousehold() As HohType()
			Get
				Return Me.headOfHouseholdField
			End Get
			Set
				' The array reference itself is stored, so later changes to its elements by the
				' caller show up in the serialized output without raising PropertyChanged.
				Me.headOfHouseholdField = value
				' IsNullable on this property means a Nothing entry inside the array is written as
				' a HeadOfHousehold element marked xsi:nil, while a Nothing array writes no
				' elements at all.
				Me.RaisePropertyChanged("HeadOfHousehold")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
		Public Property AgentState() As String
			Get
				Return Me.agentStateField
			End Get
			Set
				' Plain string with no flag: Nothing omits AgentState, while an empty string still
				' writes an empty element.
				Me.agentStateField = value
				Me.RaisePropertyChanged("AgentState")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
		Public Property BypassNcfDup() As Boolean
			Get
				Return Me.bypassNcfDupField
			End Get
			Set
				' BypassNcfDup is emitted only when BypassNcfDupSpecified is True.
				Me.bypassNcfDupField = value
				Me.RaisePropertyChanged("BypassNcfDup")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property BypassNcfDupSpecified() As Boolean
			Get
				Return Me.bypassNcfDupFieldSpecified
			End Get
			Set
				Me.bypassNcfDupFieldSpecified = value
				Me.RaisePropertyChanged("BypassNcfDupSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
		Public Property PolicyTypeForm() As String
			Get
				Return Me.policyTypeFormField
			End Get
			Set
				' PolicyTypeForm, like the other strings, is omitted when Nothing and has no
				' Specified companion.
				Me.policyTypeFormField = value
				Me.RaisePropertyChanged("PolicyTypeForm")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
		Public Property RenewalBusiness() As Boolean
			Get
				Return Me.renewalBusinessField
			End Get
			Set
				' RenewalBusiness needs RenewalBusinessSpecified set True to be written.
				Me.renewalBusinessField = value
				Me.RaisePropertyChanged("RenewalBusiness")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RenewalBusinessSpecified() As Boolean
			Get
				Return Me.renewalBusinessFieldSpecified
			End Get
			Set
				Me.renewalBusinessFieldSpecified = value
				Me.RaisePropertyChanged("RenewalBusinessSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
		Public Property RequestingSystem() As RequestingSystem
			Get
				Return Me.requestingSystemField
			End Get
			Set
				' RequestingSystem obeys the same enum rules as LhrReportType, including the
				' exception for a value outside the defined members.
				Me.requestingSystemField = value
				Me.RaisePropertyChanged("RequestingSystem")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property RequestingSystemSpecified() As Boolean
			Get
				Return Me.requestingSystemFieldSpecified
			End Get
			Set
				Me.requestingSystemFieldSpecified = value
				Me.RaisePropertyChanged("RequestingSystemSpecified")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
		Public Property IvaOnly() As Boolean
			Get
				Return Me.ivaOnlyField
			End Get
			Set
				' IvaOnly is the last element in sequence (Order 14) and is written only when
				' IvaOnlySpecified is True.
				Me.ivaOnlyField = value
				Me.RaisePropertyChanged("IvaOnly")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property IvaOnlySpecified() As Boolean
			Get
				Return Me.ivaOnlyFieldSpecified
			End Get
			Set
				Me.ivaOnlyFieldSpecified = value
				Me.RaisePropertyChanged("IvaOnlySpecified")
			End Set
		End Property
		
		''' <summary>
		''' Listeners attach here; with no handlers attached, RaiseEvent does nothing, so setters
		''' cost little when the object is not bound.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Protected so a subclass can raise the event for its own members; each caller passes a
		''' literal name that must match the property's name for listeners to react, so renaming a
		''' property means editing its string too.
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
	Partial Public Class HohType
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Written as an attribute typed IDREF, so its value is expected to match an ID declared
		''' elsewhere in the same XML document rather than holding data itself.
		''' </summary>
		Private refField As String
		
		''' <summary>
		''' seqNum is also an attribute; seqNumSpecified controls whether it appears, with the same
		''' default-zero reasoning as NumberOfVehicles.
		''' </summary>
		Private seqNumField As Integer
		
		Private seqNumFieldSpecified As Boolean
		
		'''<remarks/>
		<System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
		Public Property ref() As String
			Get
				Return Me.refField
			End Get
			Set
				' Changing ref raises PropertyChanged with the lowercase name "ref", matching this
				' class's lowercase property names.
				Me.refField = value
				Me.RaisePropertyChanged("ref")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlAttributeAttribute()>  _
		Public Property seqNum() As Integer
			Get
				Return Me.seqNumField
			End Get
			Set
				Me.seqNumField = value
				Me.RaisePropertyChanged("seqNum")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property seqNumSpecified() As Boolean
			Get
				Return Me.seqNumFieldSpecified
			End Get
			Set
				Me.seqNumFieldSpecified = value
				Me.RaisePropertyChanged("seqNumSpecified")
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
	Partial Public Class InquiryClaim
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private claimNumberField As String
		
		Private claimStateField As String
		
		Private carrierNameField As String
		
		Private carrierPolicyNumberField As String
		
		''' <summary>
		''' Neither date has a Specified flag, so both are always written; a date never assigned is
		''' sent as the default Date value rather than left out.
		''' </summary>
		Private reportedDateField As [Date]
		
		Private lossDateField As [Date]
		
		''' <summary>
		''' Serialized under a Participants wrapper element holding one Participant child per entry,
		''' since no XmlElement attribute flattens the array here.
		''' </summary>
		Private participantsField() As Participant
		
		'''<remarks/>
		Public Property ClaimNumber() As String
			Get
				Return Me.claimNumberField
			End Get
			Set
				Me.claimNumberField = value
				Me.RaisePropertyChanged("ClaimNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ClaimState() As String
			Get
				Return Me.claimStateField
			End Get
			Set
				Me.claimStateField = value
				Me.RaisePropertyChanged("ClaimState")
			End Set
		End Property
		
		'''<remarks/>
		Public Property CarrierName() As String
			Get
				Return Me.carrierNameField
			End Get
			Set
				Me.carrierNameField = value
				Me.RaisePropertyChanged("CarrierName")
			End Set
		End Property
		
		'''<remarks/>
		Public Property CarrierPolicyNumber() As String
			Get
				Return Me.carrierPolicyNumberField
			End Get
			Set
				Me.carrierPolicyNumberField = value
				Me.RaisePropertyChanged("CarrierPolicyNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ReportedDate() As [Date]
			Get
				Return Me.reportedDateField
			End Get
			Set
				Me.reportedDateField = value
				Me.RaisePropertyChanged("ReportedDate")
			End Set
		End Property
		
		'''<remarks/>
		Public Property LossDate() As [Date]
			Get
				Return Me.lossDateField
			End Get
			Set
				Me.lossDateField = value
				Me.RaisePropertyChanged("LossDate")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property Participants() As Participant()
			Get
				' IsNullable False on the item attribute means entries are never written with
				' xsi:nil.
				Return Me.participantsField
			End Get
			Set
				' Replacing the array raises one notification; editing an existing entry raises
				' only that Participant's own PropertyChanged, not this one.
				Me.participantsField = value
				Me.RaisePropertyChanged("Participants")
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
	Partial Public Class Participant
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private participantNumberField As String
		
		Private participantRoleField As String
		
		Private participantTypeField As String
		
		Private policyNumberField As String
		
		Private carrierNameField As String
		
		Private subjectRefIdField As String
		
		''' <summary>
		''' XmlArrayItem names each child "VehicleList", so the XML holds a VehicleList wrapper
		''' whose items carry that same element name.
		''' </summary>
		Private vehicleListField() As VehicleRef
		
		''' <summary>
		''' Same nesting as vehicleListField: a PolicyList wrapper with PolicyList-named items, each
		''' a PolicyRef.
		''' </summary>
		Private policyListField() As PolicyRef
		
		'''<remarks/>
		Public Property ParticipantNumber() As String
			Get
				Return Me.participantNumberField
			End Get
			Set
				Me.participantNumberField = value
				Me.RaisePropertyChanged("ParticipantNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ParticipantRole() As String
			Get
				Return Me.participantRoleField
			End Get
			Set
				Me.participantRoleField = value
				Me.RaisePropertyChanged("ParticipantRole")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ParticipantType() As String
			Get
				Return Me.participantTypeField
			End Get
			Set
				Me.participantTypeField = value
				Me.RaisePropertyChanged("ParticipantType")
			End Set
		End Property
		
		'''<remarks/>
		Public Property PolicyNumber() As String
			Get
				Return Me.policyNumberField
			End Get
			Set
				Me.policyNumberField = value
				Me.RaisePropertyChanged("PolicyNumber")
			End Set
		End Property
		
		'''<remarks/>
		Public Property CarrierName() As String
			Get
				Return Me.carrierNameField
			End Get
			Set
				Me.carrierNameField = value
				Me.RaisePropertyChanged("CarrierName")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SubjectRefId() As String
			Get
				Return Me.subjectRefIdField
			End Get
			Set
				Me.subjectRefIdField = value
				Me.RaisePropertyChanged("SubjectRefId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("VehicleList", IsNullable:=false)>  _
		Public Property VehicleList() As VehicleRef()
			Get
				Return Me.vehicleListField
			End Get
			Set
				' The stored array is the caller's own reference, so later edits to its entries
				' reach the XML without a notification.
				Me.vehicleListField = value
				Me.RaisePropertyChanged("VehicleList")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("PolicyList", IsNullable:=false)>  _
		Public Property PolicyList() As PolicyRef()
			Get
				Return Me.policyListField
			End Get
			Set
				Me.policyListField = value
				Me.RaisePropertyChanged("PolicyList")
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
	Partial Public Class VehicleRef
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		Private vehicleRefIdField As String
		
		''' <summary>
		''' Written as a VehicleDamages wrapper containing one VehicleDamage element per string.
		''' </summary>
		Private vehicleDamagesField() As String
		
		'''<remarks/>
		Public Property VehicleRefId() As String
			Get
				Return Me.vehicleRefIdField
			End Get
			Set
				Me.vehicleRefIdField = value
				Me.RaisePropertyChanged("VehicleRefId")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("VehicleDamage", IsNullable:=false)>  _
		Public Property VehicleDamages() As String()
			Get
				Return Me.vehicleDamagesField
			End Get
			Set
				Me.vehicleDamagesField = value
				Me.RaisePropertyChanged("VehicleDamages")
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
	Partial Public Class PolicyRef
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' PolicyRefId carries Order 0, so any member later added to PolicyRef also needs an
		''' explicit Order.
		''' </summary>
		Private policyRefIdField As String
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property PolicyRefId() As String
			Get
				Return Me.policyRefIdField
			End Get
			Set
				Me.policyRefIdField = value
				Me.RaisePropertyChanged("PolicyRefId")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' Same pattern as every other class here: the event argument carries only the property
			' name, and listeners must read the new value back from the object.
			RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End Sub
	End Class
End Namespace
