' Maps a report response's XML, in one fixed namespace, onto a tree of objects that can be read
' and written with XmlSerializer. CDISResultsDataSetCarrierDiscoveryReport is the root: it holds
' lists of policies and incidents plus an AdditionalInformation, which in turn holds messages and
' a CurrentCarrierReport. The CurrentCarrierReport has an Admin section of type
' InsCurrentCarrierReportAdmin. That class and ADPAdminSectionType both derive from BaseAdminType,
' which supplies the shared admin fields. Every property setter raises PropertyChanged, and the
' two derived classes use the event and raiser they inherit from BaseAdminType. The Order values
' fix the element sequence the serializer writes and expects when reading.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
	
''' <summary>
''' Root of the report. Because AnonymousType is true, the type has no named schema type of its own
''' and is described inline where its element appears. Its four members are written in Order 0 to 3:
''' three wrapped arrays, then one single AdditionalInformation element.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDISResultsDataSetCarrierDiscoveryReport
    Implements System.ComponentModel.INotifyPropertyChanged
	
	''' <summary>
	''' A null array causes the serializer to omit the Policies wrapper element entirely. An empty
	''' array writes an empty wrapper element with no items.
	''' </summary>
	Private policiesField() As CDISPolicyInfoType
	
	Private accidentHistoryIncidentsField() As CarrierIdSearchRespDataType
	
	Private claimsAutoIncidentsField() As ClaimsAutoSearchRespDataType
	
	Private additionalInformationField As AdditionalInformation
	
	''' <summary>
	''' XmlArray creates a wrapper element named after the property, and XmlArrayItem names each
	''' child. Two policies therefore serialize as a Policies element holding two Policy elements.
	''' Because IsNullable is false, no item is written as an xsi:nil element.
	''' </summary>
	<System.Xml.Serialization.XmlArray(Order:=0),  _
	System.Xml.Serialization.XmlArrayItem("Policy", IsNullable:=false)>  _
	Public Property Policies() As CDISPolicyInfoType()
		Get
			Return Me.policiesField
		End Get
		Set
			' The setter stores the array reference it is given without copying it. Changing its
			' elements afterwards changes this object's contents but raises no event.
			Me.policiesField = value
			' The event fires on every assignment, including when the same value is assigned
			' again, and also fires while XmlSerializer fills the object during reading.
			Me.RaisePropertyChanged("Policies")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlArray(Order:=1),  _
	System.Xml.Serialization.XmlArrayItem("AccidentHistoryIncident", IsNullable:=false)>  _
	Public Property AccidentHistoryIncidents() As CarrierIdSearchRespDataType()
		Get
			Return Me.accidentHistoryIncidentsField
		End Get
		Set
			Me.accidentHistoryIncidentsField = value
			Me.RaisePropertyChanged("AccidentHistoryIncidents")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlArray(Order:=2),  _
	System.Xml.Serialization.XmlArrayItem("ClaimsAutoIncident", IsNullable:=false)>  _
	Public Property ClaimsAutoIncidents() As ClaimsAutoSearchRespDataType()
		Get
			Return Me.claimsAutoIncidentsField
		End Get
		Set
			Me.claimsAutoIncidentsField = value
			Me.RaisePropertyChanged("ClaimsAutoIncidents")
		End Set
	End Property
	
	''' <summary>
	''' This is a single child element named after the property, not a list. It is the only path
	''' from the root to the carrier report and messages below.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
	Public Property AdditionalInformation() As AdditionalInformation
		Get
			Return Me.additionalInformationField
		End Get
		Set
			Me.additionalInformationField = value
			Me.RaisePropertyChanged("AdditionalInformation")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Takes a local copy of the handler delegate before testing it. A handler removed on another
	''' thread between the test and the call therefore cannot leave a null delegate to invoke.
	''' </summary>
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		' PropertyChangedEvent is the hidden backing field that Visual Basic creates for the
		' PropertyChanged event declared above.
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' A named schema type, unlike its anonymous parent. Neither member sets Order. That keeps the
''' class within XmlSerializer's rule that Order is given on all serialized members of a class or on
''' none.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class AdditionalInformation
    Implements System.ComponentModel.INotifyPropertyChanged
	
	Private messagesField() As InsuranceReportMessage
	
	Private currentCarrierReportField As CurrentCarrierReport
	
	''' <summary>
	''' Messages are written inside a Messages wrapper, one Message element per entry. The same item
	''' shape is used by InsCurrentCarrierReportAdmin.Messages.
	''' </summary>
	<System.Xml.Serialization.XmlArrayItem("Message", IsNullable:=false)>  _
	Public Property Messages() As InsuranceReportMessage()
		Get
			Return Me.messagesField
		End Get
		Set
			Me.messagesField = value
			Me.RaisePropertyChanged("Messages")
		End Set
	End Property
	
	Public Property CurrentCarrierReport() As CurrentCarrierReport
		Get
			Return Me.currentCarrierReportField
		End Get
		Set
			Me.currentCarrierReportField = value
			Me.RaisePropertyChanged("CurrentCarrierReport")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Anonymous type reached through AdditionalInformation.CurrentCarrierReport. It groups the admin
''' block, the report body, the score attribute sections and the risk address, in that order.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CurrentCarrierReport
    Implements System.ComponentModel.INotifyPropertyChanged
	
	Private adminField As InsCurrentCarrierReportAdmin
	
	Private reportField As InsCurrentCarrierReportSection
	
	Private iCIScoreAttributesField() As InsCurrentCarrierICIScoreAttributesSection
	
	Private riskAddressField As InsCurrentCarrierRiskAddressSection
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
	Public Property Admin() As InsCurrentCarrierReportAdmin
		Get
			Return Me.adminField
		End Get
		Set
			Me.adminField = value
			Me.RaisePropertyChanged("Admin")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
	Public Property Report() As InsCurrentCarrierReportSection
		Get
			Return Me.reportField
		End Get
		Set
			Me.reportField = value
			Me.RaisePropertyChanged("Report")
		End Set
	End Property
	
	''' <summary>
	''' XmlElement on an array has no wrapper element. Three entries are written as three sibling
	''' ICIScoreAttributes elements, placed between Report and RiskAddress.
	''' </summary>
	<System.Xml.Serialization.XmlElementAttribute("ICIScoreAttributes", Order:=2)>  _
	Public Property ICIScoreAttributes() As InsCurrentCarrierICIScoreAttributesSection()
		Get
			Return Me.iCIScoreAttributesField
		End Get
		Set
			Me.iCIScoreAttributesField = value
			Me.RaisePropertyChanged("ICIScoreAttributes")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
	Public Property RiskAddress() As InsCurrentCarrierRiskAddressSection
		Get
			Return Me.riskAddressField
		End Get
		Set
			Me.riskAddressField = value
			Me.RaisePropertyChanged("RiskAddress")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Inherits BaseAdminType, so the serializer writes the twelve base elements first, then Status,
''' ReportType and Messages. Order numbering starts again at 0 within each class.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsCurrentCarrierReportAdmin
    Inherits BaseAdminType
	
	Private statusField As CCProcessingStatusMessageType
	
	Private reportTypeField As CCReportType
	
	Private messagesField() As InsuranceReportMessage
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
	Public Property Status() As CCProcessingStatusMessageType
		Get
			Return Me.statusField
		End Get
		Set
			Me.statusField = value
			' Calls the Protected raiser inherited from BaseAdminType. Listeners on the base
			' PropertyChanged event therefore also receive this class's property names.
			Me.RaisePropertyChanged("Status")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
	Public Property ReportType() As CCReportType
		Get
			Return Me.reportTypeField
		End Get
		Set
			Me.reportTypeField = value
			Me.RaisePropertyChanged("ReportType")
		End Set
	End Property
	
	''' <summary>
	''' Same wrapper and item layout as AdditionalInformation.Messages, but written inside the Admin
	''' element instead of alongside CurrentCarrierReport.
	''' </summary>
	<System.Xml.Serialization.XmlArray(Order:=2),  _
	System.Xml.Serialization.XmlArrayItem("Message", IsNullable:=false)>  _
	Public Property Messages() As InsuranceReportMessage()
		Get
			Return Me.messagesField
		End Get
		Set
			Me.messagesField = value
			Me.RaisePropertyChanged("Messages")
		End Set
	End Property
End Class

''' <summary>
''' The XmlInclude attributes register the two derived types. A member declared as BaseAdminType can
''' then hold either one, and it is written with an xsi:type naming the actual class, then read back
''' as that class.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1"),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(ADPAdminSectionType)),  _
 System.Xml.Serialization.XmlIncludeAttribute(GetType(InsCurrentCarrierReportAdmin))>  _
Public Class BaseAdminType
    Implements System.ComponentModel.INotifyPropertyChanged
	
	Private quoteBacksField() As QBNameValuePair
	
	Private pNCAccountField As BaseAdminTypePNCAccount
	
	Private specialBillingIdField As String
	
	Private productReferenceField As String
	
	Private reportCodeField As String
	
	Private reportDescriptionField As String
	
	''' <summary>
	''' Date is a value type and has no matching Specified member. ReceiptDate and DateCompleted are
	''' therefore always written, and when unset they carry the default Date value.
	''' </summary>
	Private receiptDateField As [Date]
	
	Private dateTimeOrderedField As PrecisionDateTime
	
	Private dateCompletedField As [Date]
	
	Private customerOrganizationCodesField() As CustomerOrganizationCode
	
	Private attachmentStatusField() As String
	
	Private parameterField As ParameterType
	
	''' <summary>
	''' Each name/value pair appears as a QuoteBack element inside a QuoteBacks wrapper, the first
	''' element of any admin section.
	''' </summary>
	<System.Xml.Serialization.XmlArray(Order:=0),  _
	System.Xml.Serialization.XmlArrayItem("QuoteBack", IsNullable:=false)>  _
	Public Property QuoteBacks() As QBNameValuePair()
		Get
			Return Me.quoteBacksField
		End Get
		Set
			Me.quoteBacksField = value
			Me.RaisePropertyChanged("QuoteBacks")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
	Public Property PNCAccount() As BaseAdminTypePNCAccount
		Get
			Return Me.pNCAccountField
		End Get
		Set
			Me.pNCAccountField = value
			Me.RaisePropertyChanged("PNCAccount")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
	Public Property SpecialBillingId() As String
		Get
			Return Me.specialBillingIdField
		End Get
		Set
			Me.specialBillingIdField = value
			Me.RaisePropertyChanged("SpecialBillingId")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
	Public Property ProductReference() As String
		Get
			Return Me.productReferenceField
		End Get
		Set
			Me.productReferenceField = value
			Me.RaisePropertyChanged("ProductReference")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
	Public Property ReportCode() As String
		Get
			Return Me.reportCodeField
		End Get
		Set
			Me.reportCodeField = value
			Me.RaisePropertyChanged("ReportCode")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
	Public Property ReportDescription() As String
		Get
			Return Me.reportDescriptionField
		End Get
		Set
			Me.reportDescriptionField = value
			Me.RaisePropertyChanged("ReportDescription")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
	Public Property ReceiptDate() As [Date]
		Get
			Return Me.receiptDateField
		End Get
		Set
			Me.receiptDateField = value
			Me.RaisePropertyChanged("ReceiptDate")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
	Public Property DateTimeOrdered() As PrecisionDateTime
		Get
			Return Me.dateTimeOrderedField
		End Get
		Set
			Me.dateTimeOrderedField = value
			Me.RaisePropertyChanged("DateTimeOrdered")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
	Public Property DateCompleted() As [Date]
		Get
			Return Me.dateCompletedField
		End Get
		Set
			Me.dateCompletedField = value
			Me.RaisePropertyChanged("DateCompleted")
		End Set
	End Property
	
	''' <summary>
	''' XmlArrayItem gives no element name here, so each item element takes the name of its type,
	''' CustomerOrganizationCode.
	''' </summary>
	<System.Xml.Serialization.XmlArray(Order:=9),  _
	System.Xml.Serialization.XmlArrayItem(IsNullable:=false)>  _
	Public Property CustomerOrganizationCodes() As CustomerOrganizationCode()
		Get
			Return Me.customerOrganizationCodesField
		End Get
		Set
			Me.customerOrganizationCodesField = value
			Me.RaisePropertyChanged("CustomerOrganizationCodes")
		End Set
	End Property
	
	''' <summary>
	''' The strings are written as Status elements inside an AttachmentStatus wrapper. A null entry
	''' is skipped because IsNullable is false.
	''' </summary>
	<System.Xml.Serialization.XmlArray(Order:=10),  _
	System.Xml.Serialization.XmlArrayItem("Status", IsNullable:=false)>  _
	Public Property AttachmentStatus() As String()
		Get
			Return Me.attachmentStatusField
		End Get
		Set
			Me.attachmentStatusField = value
			Me.RaisePropertyChanged("AttachmentStatus")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
	Public Property Parameter() As ParameterType
		Get
			Return Me.parameterField
		End Get
		Set
			Me.parameterField = value
			Me.RaisePropertyChanged("Parameter")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	''' <summary>
	''' Both derived admin classes route their setter notifications through this method and the
	''' event above.
	''' </summary>
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Anonymous type for the PNCAccount element. Name becomes an attribute and Value becomes the
''' element's text, so Name "A" with Value "1" serializes as PNCAccount Name="A" with text 1.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class BaseAdminTypePNCAccount
    Implements System.ComponentModel.INotifyPropertyChanged
	
	Private nameField As String
	
	Private valueField As String
	
	''' <summary>
	''' Written as an attribute named Name on the PNCAccount element, not as a child element.
	''' </summary>
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property Name() As String
		Get
			Return Me.nameField
		End Get
		Set
			Me.nameField = value
			Me.RaisePropertyChanged("Name")
		End Set
	End Property
	
	''' <summary>
	''' XmlText makes this string the element's character content. The class therefore has no child
	''' elements.
	''' </summary>
	<System.Xml.Serialization.XmlTextAttribute()>  _
	Public Property Value() As String
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
			Me.RaisePropertyChanged("Value")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Same attribute-plus-text layout as BaseAdminTypePNCAccount. The difference is that the
''' attribute, and the property that carries it, is the lower-case name.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ParameterType
    Implements System.ComponentModel.INotifyPropertyChanged
	
	Private nameField As String
	
	Private valueField As String
	
	<System.Xml.Serialization.XmlAttributeAttribute()>  _
	Public Property name() As String
		Get
			Return Me.nameField
		End Get
		Set
			Me.nameField = value
			' The raised property name is lower-case to match the property, so listeners comparing
			' names must use "name" and not "Name".
			Me.RaisePropertyChanged("name")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlTextAttribute()>  _
	Public Property Value() As String
		Get
			Return Me.valueField
		End Get
		Set
			Me.valueField = value
			Me.RaisePropertyChanged("Value")
		End Set
	End Property
	
	Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
	
	Protected Sub RaisePropertyChanged(ByVal propertyName As String)
		Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
		If (Not (propertyChanged) Is Nothing) Then
			propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
		End If
	End Sub
End Class

''' <summary>
''' Second admin type registered through XmlInclude on BaseAdminType. After the inherited base
''' elements it writes three sub-group elements in Order 0 to 2.
''' </summary>
<System.Serializable(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.Diagnostics.DebuggerStepThrough(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ADPAdminSectionType
    Inherits BaseAdminType
	
	''' <summary>
	''' All three fields share the type DataPrefillAdminSubGroup. In the XML they are told apart
	''' only by element name and position.
	''' </summary>
	Private currentCarrierDriverDiscoveryAdminField As DataPrefillAdminSubGroup
	
	Private vehicleIdentificationAdminField As DataPrefillAdminSubGroup
	
	Private vehicleMileageReportAdminField As DataPrefillAdminSubGroup
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
	Public Property CurrentCarrierDriverDiscoveryAdmin() As DataPrefillAdminSubGroup
		Get
			Return Me.currentCarrierDriverDiscoveryAdminField
		End Get
		Set
			Me.currentCarrierDriverDiscoveryAdminField = value
			Me.RaisePropertyChanged("CurrentCarrierDriverDiscoveryAdmin")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
	Public Property VehicleIdentificationAdmin() As DataPrefillAdminSubGroup
		Get
			Return Me.vehicleIdentificationAdminField
		End Get
		Set
			Me.vehicleIdentificationAdminField = value
			Me.RaisePropertyChanged("VehicleIdentificationAdmin")
		End Set
	End Property
	
	<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
	Public Property VehicleMileageReportAdmin() As DataPrefillAdminSubGroup
		Get
			Return Me.vehicleMileageReportAdminField
		End Get
		Set
			Me.vehicleMileageReportAdminField = value
			Me.RaisePropertyChanged("VehicleMileageReportAdmin")
		End Set
	End Property
End Class
End Namespace
