' Holds, as plain data objects, the insurance-rules report results exchanged as XML, with one
' result shape for property claims discovery and one for auto claims discovery, plus the summary,
' message, claim-history and dataset objects nested inside them. XmlSerializer maps each public
' property to an element in the namespace named by each class's XmlType attribute, and each array
' property to a wrapper element holding item elements. Every setter stores its value and then
' calls the class's own RaisePropertyChanged, so bound views or other listeners are told of each
' assignment. Enum members that may be absent from the XML are paired with a Boolean Specified
' flag, which the caller must set alongside the value for it to be written.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsClaimsDiscoveryPropertyResult
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Element name comes from the property name, as no XmlElement name is given; a Nothing
		''' string leaves the element out of written XML.
		''' </summary>
		Private reportCodeField As String
		
		Private reportTypeField As String
		
		''' <summary>
		''' An enum field can't be Nothing, so an unset value reads as the enum's zero member;
		''' reportUsageFieldSpecified is what tells "absent" apart from that default.
		''' </summary>
		Private reportUsageField As CluePropertyReportUsageEnum
		
		''' <summary>
		''' XmlSerializer treats a public Boolean named ReportUsageSpecified as the switch for
		''' ReportUsage: False omits the element on write, and reading sets it True only when the
		''' element was present.
		''' </summary>
		Private reportUsageFieldSpecified As Boolean
		
		Private adminStatusField As CluePropertyAdminStatusEnum
		
		''' <summary>
		''' Same pairing rule as reportUsageFieldSpecified, here for AdminStatus.
		''' </summary>
		Private adminStatusFieldSpecified As Boolean
		
		Private adminServiceTypeField As CluePropertyAdminServiceTypeEnum
		
		''' <summary>
		''' Same pairing rule, here for AdminServiceType.
		''' </summary>
		Private adminServiceTypeFieldSpecified As Boolean
		
		''' <summary>
		''' Nested object; when Nothing its element is left out on write, and after reading it stays
		''' Nothing if the response had no such element.
		''' </summary>
		Private cluePropertyAdditionalProductReportField As CluePropertyAdditionalProductReport
		
		Private attachment2ProcessingStatusField As Attachment2ProcessingStatusEnum
		
		''' <summary>
		''' Same pairing rule, here for Attachment2ProcessingStatus.
		''' </summary>
		Private attachment2ProcessingStatusFieldSpecified As Boolean
		
		''' <summary>
		''' Uses InsCluePropertyReportSummary below, whose three counts are written in a fixed
		''' element order.
		''' </summary>
		Private inquiryProcessingSummaryField As InsCluePropertyReportSummary
		
		''' <summary>
		''' Wraps the message array instead of holding it directly, so the XML nests as Messages,
		''' then an inner Messages wrapper, then Message items.
		''' </summary>
		Private messagesField As InsCluePropertyReportMessages
		
		''' <summary>
		''' The search dataset and the results dataset are separate objects, each serialized as its
		''' own element under this result.
		''' </summary>
		Private searchDatasetField As InsClaimsDiscoveryPropertyReportSearchDataset
		
		Private resultsDatasetField As InsClaimsDiscoveryPropertyReportResultsDataset
		
		'''<remarks/>
		Public Property ReportCode() As String
			Get
				Return Me.reportCodeField
			End Get
			Set
				Me.reportCodeField = value
				' No equality check precedes the event, so assigning the value a property already
				' holds still notifies listeners.
				Me.RaisePropertyChanged("ReportCode")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ReportType() As String
			Get
				Return Me.reportTypeField
			End Get
			Set
				Me.reportTypeField = value
				Me.RaisePropertyChanged("ReportType")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ReportUsage() As CluePropertyReportUsageEnum
			Get
				Return Me.reportUsageField
			End Get
			Set
				' Setting the enum does not touch ReportUsageSpecified; a caller that sets
				' ReportUsage but leaves the flag False gets XML without a ReportUsage element.
				Me.reportUsageField = value
				Me.RaisePropertyChanged("ReportUsage")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ReportUsageSpecified() As Boolean
			Get
				' XmlIgnore on this property keeps the flag itself out of the XML while the
				' serializer still consults it.
				Return Me.reportUsageFieldSpecified
			End Get
			Set
				' Changing the flag raises its own notification, so setting both ReportUsage and
				' the flag produces two events, one per name.
				Me.reportUsageFieldSpecified = value
				Me.RaisePropertyChanged("ReportUsageSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property AdminStatus() As CluePropertyAdminStatusEnum
			Get
				Return Me.adminStatusField
			End Get
			Set
				' As with ReportUsage, AdminStatusSpecified must also be set for this value to be
				' written.
				Me.adminStatusField = value
				Me.RaisePropertyChanged("AdminStatus")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property AdminStatusSpecified() As Boolean
			Get
				Return Me.adminStatusFieldSpecified
			End Get
			Set
				Me.adminStatusFieldSpecified = value
				Me.RaisePropertyChanged("AdminStatusSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property AdminServiceType() As CluePropertyAdminServiceTypeEnum
			Get
				Return Me.adminServiceTypeField
			End Get
			Set
				' As with ReportUsage, AdminServiceTypeSpecified must also be set for this value
				' to be written.
				Me.adminServiceTypeField = value
				Me.RaisePropertyChanged("AdminServiceType")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property AdminServiceTypeSpecified() As Boolean
			Get
				Return Me.adminServiceTypeFieldSpecified
			End Get
			Set
				Me.adminServiceTypeFieldSpecified = value
				Me.RaisePropertyChanged("AdminServiceTypeSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property CluePropertyAdditionalProductReport() As CluePropertyAdditionalProductReport
			Get
				Return Me.cluePropertyAdditionalProductReportField
			End Get
			Set
				Me.cluePropertyAdditionalProductReportField = value
				Me.RaisePropertyChanged("CluePropertyAdditionalProductReport")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Attachment2ProcessingStatus() As Attachment2ProcessingStatusEnum
			Get
				Return Me.attachment2ProcessingStatusField
			End Get
			Set
				' Attachment2ProcessingStatusSpecified must also be True for this value to appear
				' in written XML.
				Me.attachment2ProcessingStatusField = value
				Me.RaisePropertyChanged("Attachment2ProcessingStatus")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property Attachment2ProcessingStatusSpecified() As Boolean
			Get
				Return Me.attachment2ProcessingStatusFieldSpecified
			End Get
			Set
				Me.attachment2ProcessingStatusFieldSpecified = value
				Me.RaisePropertyChanged("Attachment2ProcessingStatusSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property InquiryProcessingSummary() As InsCluePropertyReportSummary
			Get
				Return Me.inquiryProcessingSummaryField
			End Get
			Set
				Me.inquiryProcessingSummaryField = value
				Me.RaisePropertyChanged("InquiryProcessingSummary")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Messages() As InsCluePropertyReportMessages
			Get
				Return Me.messagesField
			End Get
			Set
				Me.messagesField = value
				Me.RaisePropertyChanged("Messages")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SearchDataset() As InsClaimsDiscoveryPropertyReportSearchDataset
			Get
				Return Me.searchDatasetField
			End Get
			Set
				Me.searchDatasetField = value
				Me.RaisePropertyChanged("SearchDataset")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ResultsDataset() As InsClaimsDiscoveryPropertyReportResultsDataset
			Get
				' After reading, this is Nothing when the response had no ResultsDataset element,
				' so callers check before walking into it.
				Return Me.resultsDatasetField
			End Get
			Set
				Me.resultsDatasetField = value
				Me.RaisePropertyChanged("ResultsDataset")
			End Set
		End Property
		
		''' <summary>
		''' VB backs this event with the hidden field PropertyChangedEvent, which
		''' RaisePropertyChanged reads directly.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		''' <summary>
		''' Takes the property's name as a string; it must match the public property name exactly,
		''' or listeners matching on names will ignore the event.
		''' </summary>
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' Copying the delegate to a local means a handler removed on another thread between
			' the check and the call can't leave a Nothing delegate to invoke.
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			' In VB, Is binds tighter than Not, so this reads as "propertyChanged IsNot Nothing";
			' with no subscribers the call is skipped.
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsCluePropertyReportSummary
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Counts are kept as String, so whatever text the response carries is accepted and callers
		''' needing numbers must parse it; the Order values 0, 1, 2 fix the written sequence as
		''' TotalRiskClaims, TotalSubjectClaims, TotalPriorInquriyHistory.
		''' </summary>
		Private totalRiskClaimsField As String
		
		Private totalSubjectClaimsField As String
		
		Private totalPriorInquriyHistoryField As String
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
		Public Property TotalRiskClaims() As String
			Get
				Return Me.totalRiskClaimsField
			End Get
			Set
				' Storing Nothing here drops the element from written XML.
				Me.totalRiskClaimsField = value
				Me.RaisePropertyChanged("TotalRiskClaims")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property TotalSubjectClaims() As String
			Get
				Return Me.totalSubjectClaimsField
			End Get
			Set
				Me.totalSubjectClaimsField = value
				Me.RaisePropertyChanged("TotalSubjectClaims")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
		Public Property TotalPriorInquriyHistory() As String
			Get
				Return Me.totalPriorInquriyHistoryField
			End Get
			Set
				Me.totalPriorInquriyHistoryField = value
				Me.RaisePropertyChanged("TotalPriorInquriyHistory")
			End Set
		End Property
		
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' Same delegate-copy and null-check steps as RaisePropertyChanged in
			' InsClaimsDiscoveryPropertyResult.
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsCluePropertyReportMessages
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' XmlArray makes the property name the wrapper element and XmlArrayItem names each entry
		''' Message; IsNullable False means no nil-marked Message is written for a Nothing entry.
		''' </summary>
		Private messagesField() As InsuranceReportMessage
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
		 System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
		Public Property Messages() As InsuranceReportMessage()
			Get
				' A Nothing array writes no wrapper at all, while a zero-length array writes an
				' empty Messages wrapper, so the two are not interchangeable when building
				' requests.
				Return Me.messagesField
			End Get
			Set
				Me.messagesField = value
				Me.RaisePropertyChanged("Messages")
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
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class ClaimsDiscoveryAutoClaimHistory
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Claims are written first (Order 0) inside a Claims wrapper, one Claim element per entry,
		''' followed by Type (Order 1).
		''' </summary>
		Private claimsField() As ClaimsDiscovery
		
		''' <summary>
		''' Value-type enum, so it defaults to its zero member; typeFieldSpecified decides whether
		''' it appears in the XML.
		''' </summary>
		Private typeField As HistoryTypeEnum
		
		''' <summary>
		''' Because this class uses Order on its other members, the XmlIgnore on TypeSpecified keeps
		''' the flag out of that sequence entirely.
		''' </summary>
		Private typeFieldSpecified As Boolean
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
		 System.Xml.Serialization.XmlArrayItemAttribute("Claim", IsNullable:=false)>  _
		Public Property Claims() As ClaimsDiscovery()
			Get
				Return Me.claimsField
			End Get
			Set
				Me.claimsField = value
				Me.RaisePropertyChanged("Claims")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
		Public Property Type() As HistoryTypeEnum
			Get
				Return Me.typeField
			End Get
			Set
				' Setting Type alone does not set TypeSpecified; both are needed for Type to be
				' serialized.
				Me.typeField = value
				Me.RaisePropertyChanged("Type")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property TypeSpecified() As Boolean
			Get
				Return Me.typeFieldSpecified
			End Get
			Set
				Me.typeFieldSpecified = value
				Me.RaisePropertyChanged("TypeSpecified")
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
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsClaimsDiscoveryAutoReportResultsDataset
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Each history entry is a ClaimsDiscoveryAutoClaimHistory written as a ClaimHistory
		''' element inside a ClaimsHistory wrapper, so one result can carry several histories, each
		''' with its own Claims and Type.
		''' </summary>
		Private claimsHistoryField() As ClaimsDiscoveryAutoClaimHistory
		
		''' <summary>
		''' No item name is given, so each entry's element takes its type name, InquiryHistory,
		''' inside an InquirysHistory wrapper.
		''' </summary>
		Private inquirysHistoryField() As InquiryHistory
		
		''' <summary>
		''' Uses the same subject type as the search dataset's Subjects, written here under an
		''' AdditionalDriverDiscoveries wrapper.
		''' </summary>
		Private additionalDriverDiscoveriesField() As ClaimsDiscoveryResultSubject
		
		Private additionalInformationField As AdditionalInformation
		
		''' <summary>
		''' Single nested object, not an array, so it appears at most once per results dataset.
		''' </summary>
		Private currentCarrierAttributesField As CurrentCarrierAttributes
		
		''' <summary>
		''' Item elements default to the type name AttachedProduct, as no name is given.
		''' </summary>
		Private attachedProductsField() As AttachedProduct
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("ClaimHistory", IsNullable:=false)>  _
		Public Property ClaimsHistory() As ClaimsDiscoveryAutoClaimHistory()
			Get
				Return Me.claimsHistoryField
			End Get
			Set
				' Replacing the array raises ClaimsHistory, but changing an element inside the
				' existing array raises nothing, since only this setter notifies.
				Me.claimsHistoryField = value
				Me.RaisePropertyChanged("ClaimsHistory")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property InquirysHistory() As InquiryHistory()
			Get
				Return Me.inquirysHistoryField
			End Get
			Set
				Me.inquirysHistoryField = value
				Me.RaisePropertyChanged("InquirysHistory")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
		Public Property AdditionalDriverDiscoveries() As ClaimsDiscoveryResultSubject()
			Get
				Return Me.additionalDriverDiscoveriesField
			End Get
			Set
				Me.additionalDriverDiscoveriesField = value
				Me.RaisePropertyChanged("AdditionalDriverDiscoveries")
			End Set
		End Property
		
		'''<remarks/>
		Public Property AdditionalInformation() As AdditionalInformation
			Get
				Return Me.additionalInformationField
			End Get
			Set
				Me.additionalInformationField = value
				Me.RaisePropertyChanged("AdditionalInformation")
			End Set
		End Property
		
		'''<remarks/>
		Public Property CurrentCarrierAttributes() As CurrentCarrierAttributes
			Get
				Return Me.currentCarrierAttributesField
			End Get
			Set
				Me.currentCarrierAttributesField = value
				Me.RaisePropertyChanged("CurrentCarrierAttributes")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=false)>  _
		Public Property AttachedProducts() As AttachedProduct()
			Get
				Return Me.attachedProductsField
			End Get
			Set
				Me.attachedProductsField = value
				Me.RaisePropertyChanged("AttachedProducts")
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
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsClaimsDiscoveryAutoReportSearchDataset
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Search-side arrays describe what was searched; each uses XmlArrayItem to rename entries,
		''' e.g. Subjects holds Subject elements.
		''' </summary>
		Private subjectsField() As ClaimsDiscoveryResultSubject
		
		''' <summary>
		''' Entries are written as ResultVehicle elements inside a Vehicles wrapper.
		''' </summary>
		Private vehiclesField() As ResultVehicle
		
		''' <summary>
		''' Entries are written as Policy elements inside a Policies wrapper.
		''' </summary>
		Private policiesField() As ResultPolicy
		
		''' <summary>
		''' Entries are written as InsuranceAddress elements inside an InsuranceAddresses wrapper.
		''' </summary>
		Private insuranceAddressesField() As QualifiedResultAddress
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
		Public Property Subjects() As ClaimsDiscoveryResultSubject()
			Get
				Return Me.subjectsField
			End Get
			Set
				Me.subjectsField = value
				Me.RaisePropertyChanged("Subjects")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("ResultVehicle", IsNullable:=false)>  _
		Public Property Vehicles() As ResultVehicle()
			Get
				Return Me.vehiclesField
			End Get
			Set
				Me.vehiclesField = value
				Me.RaisePropertyChanged("Vehicles")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
		Public Property Policies() As ResultPolicy()
			Get
				Return Me.policiesField
			End Get
			Set
				Me.policiesField = value
				Me.RaisePropertyChanged("Policies")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=false)>  _
		Public Property InsuranceAddresses() As QualifiedResultAddress()
			Get
				' Nothing here means the response carried no InsuranceAddresses wrapper.
				Return Me.insuranceAddressesField
			End Get
			Set
				Me.insuranceAddressesField = value
				Me.RaisePropertyChanged("InsuranceAddresses")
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
	
	'''<remarks/>
	<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
	 System.SerializableAttribute(),  _
	 System.Diagnostics.DebuggerStepThroughAttribute(),  _
	 System.ComponentModel.DesignerCategoryAttribute("code"),  _
	 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
	Partial Public Class InsClaimsDiscoveryAutoResult
		Inherits Object
		Implements System.ComponentModel.INotifyPropertyChanged
		
		''' <summary>
		''' Auto counterpart of InsClaimsDiscoveryPropertyResult: it shares ReportCode, ReportType,
		''' report usage, summary, messages and datasets, lacks the admin and attachment fields, and
		''' adds ProductOrdered and per-unit summaries.
		''' </summary>
		Private reportCodeField As String
		
		Private reportTypeField As String
		
		''' <summary>
		''' Paired with reportUsageFieldSpecified below under the same Specified rule as the
		''' property result.
		''' </summary>
		Private reportUsageField As ClueAutoReportUsageEnum
		
		Private reportUsageFieldSpecified As Boolean
		
		''' <summary>
		''' Plain text with no Specified flag; Nothing alone decides whether it is written.
		''' </summary>
		Private productOrderedField As String
		
		Private clueAutoAdditionalProductReportField As ClueAutoAdditionalProductReport
		
		''' <summary>
		''' One overall summary for the inquiry, of the same type as each entry in
		''' unitProcessingSummariesField.
		''' </summary>
		Private inquiryProcessingSummaryField As InsClueAutoReportSummary
		
		''' <summary>
		''' Written as UnitProcessingSummary elements inside a UnitProcessingSummaries wrapper, so a
		''' response with three units yields three entries here beside the single overall summary.
		''' </summary>
		Private unitProcessingSummariesField() As InsClueAutoReportSummary
		
		Private messagesField As InsClueAutoReportMessages
		
		''' <summary>
		''' Auto-side search dataset with subjects, vehicles, policies and addresses, distinct from
		''' the property-side type.
		''' </summary>
		Private searchDatasetField As InsClaimsDiscoveryAutoReportSearchDataset
		
		Private resultsDatasetField As InsClaimsDiscoveryAutoReportResultsDataset
		
		'''<remarks/>
		Public Property ReportCode() As String
			Get
				Return Me.reportCodeField
			End Get
			Set
				Me.reportCodeField = value
				Me.RaisePropertyChanged("ReportCode")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ReportType() As String
			Get
				Return Me.reportTypeField
			End Get
			Set
				Me.reportTypeField = value
				Me.RaisePropertyChanged("ReportType")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ReportUsage() As ClueAutoReportUsageEnum
			Get
				Return Me.reportUsageField
			End Get
			Set
				' ReportUsageSpecified must also be set True for this value to be written.
				Me.reportUsageField = value
				Me.RaisePropertyChanged("ReportUsage")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlIgnoreAttribute()>  _
		Public Property ReportUsageSpecified() As Boolean
			Get
				Return Me.reportUsageFieldSpecified
			End Get
			Set
				Me.reportUsageFieldSpecified = value
				Me.RaisePropertyChanged("ReportUsageSpecified")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ProductOrdered() As String
			Get
				Return Me.productOrderedField
			End Get
			Set
				Me.productOrderedField = value
				Me.RaisePropertyChanged("ProductOrdered")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ClueAutoAdditionalProductReport() As ClueAutoAdditionalProductReport
			Get
				Return Me.clueAutoAdditionalProductReportField
			End Get
			Set
				Me.clueAutoAdditionalProductReportField = value
				Me.RaisePropertyChanged("ClueAutoAdditionalProductReport")
			End Set
		End Property
		
		'''<remarks/>
		Public Property InquiryProcessingSummary() As InsClueAutoReportSummary
			Get
				Return Me.inquiryProcessingSummaryField
			End Get
			Set
				Me.inquiryProcessingSummaryField = value
				Me.RaisePropertyChanged("InquiryProcessingSummary")
			End Set
		End Property
		
		'''<remarks/>
		<System.Xml.Serialization.XmlArrayItemAttribute("UnitProcessingSummary", IsNullable:=false)>  _
		Public Property UnitProcessingSummaries() As InsClueAutoReportSummary()
			Get
				Return Me.unitProcessingSummariesField
			End Get
			Set
				' Assigning a new array notifies once for the whole list, whatever its length.
				Me.unitProcessingSummariesField = value
				Me.RaisePropertyChanged("UnitProcessingSummaries")
			End Set
		End Property
		
		'''<remarks/>
		Public Property Messages() As InsClueAutoReportMessages
			Get
				Return Me.messagesField
			End Get
			Set
				Me.messagesField = value
				Me.RaisePropertyChanged("Messages")
			End Set
		End Property
		
		'''<remarks/>
		Public Property SearchDataset() As InsClaimsDiscoveryAutoReportSearchDataset
			Get
				Return Me.searchDatasetField
			End Get
			Set
				Me.searchDatasetField = value
				Me.RaisePropertyChanged("SearchDataset")
			End Set
		End Property
		
		'''<remarks/>
		Public Property ResultsDataset() As InsClaimsDiscoveryAutoReportResultsDataset
			Get
				Return Me.resultsDatasetField
			End Get
			Set
				Me.resultsDatasetField = value
				Me.RaisePropertyChanged("ResultsDataset")
			End Set
		End Property
		
		''' <summary>
		''' Each class declares its own PropertyChanged, so a listener must subscribe to every
		''' nested object it wants to watch; changes inside SearchDataset do not surface here.
		''' </summary>
		Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
		
		Protected Sub RaisePropertyChanged(ByVal propertyName As String)
			' Same delegate-copy step as the other classes, guarding against a handler being
			' removed between check and call.
			Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
			If (Not (propertyChanged) Is Nothing) Then
				propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
			End If
		End Sub
	End Class
End Namespace
