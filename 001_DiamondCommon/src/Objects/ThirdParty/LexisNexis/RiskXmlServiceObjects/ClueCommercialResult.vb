' Defines the data classes that XmlSerializer builds from, or writes to, XML in one schema
' namespace. ClueCommercialResult carries three identifier strings and a formatted report, and
' wraps an InsClueCommercialResult. That result holds an order summary, messages, alerts, matched
' claims and other summaries, plus an InsClueCommDatasetType whose four searches are each an
' InsClueCommSearchType listing lines of business, PriorPolicyType entries, carriers, subjects and
' addresses. CommercialCreditTransactionDetailsEx is a separate wrapper around one
' TransactionDetailsEx. Every property shown uses the same pattern: a private backing field, and a
' setter that stores the value and then calls its class's own RaisePropertyChanged with the
' property's name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Security.Permissions
Imports System.Xml.Serialization
Imports System


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CommercialCreditTransactionDetailsEx
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing store for the only member this class serializes. It stays Nothing until it is
        ''' assigned, and deserializing XML that lacks the element leaves it Nothing rather than
        ''' holding an empty object.
        ''' </summary>
        Private transactionDetailsExField As TransactionDetailsEx
        
        ''' <summary>
        ''' Order 0 puts this element first in its sequence. Once any member of a type sets Order,
        ''' XmlSerializer requires every serialized member of that type to set it too. A property
        ''' added to this class therefore needs its own Order, or building the serializer throws
        ''' InvalidOperationException.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                ' The field is stored before the event fires, so a handler that reads
                ' TransactionDetailsEx gets the new value. The event fires on every assignment,
                ' even when the same reference is assigned again.
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden delegate field named PropertyChangedEvent,
        ''' which RaisePropertyChanged reads directly. Because the class is marked Serializable,
        ''' runtime serialization also walks that field and any subscribers attached at that moment.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local before the test. If a handler is removed on
            ' another thread between the Nothing check and the call, the call still uses the
            ' invocation list that was read and is never made on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and nothing happens. This is the usual
            ' case for objects that XmlSerializer creates and fills while reading, because nobody
            ' has attached a handler yet.
            If (Not (propertyChanged) Is Nothing) Then
                ' Each handler receives this instance as sender and the exact string passed in.
                ' The setter strings must match the property names, so renaming a property without
                ' renaming its string leaves bound listeners ignoring the change.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ClueCommercialResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Id, OrderId and ReferenceNumber have no XmlElementAttribute, so each maps to an element
        ''' with the same name as its property. A Nothing value is omitted when writing instead of
        ''' being written as an empty element.
        ''' </summary>
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        ''' <summary>
        ''' Holds the nested result body. The property is named ClueCommercialResult1, but the
        ''' attribute on the property keeps its XML element named ClueCommercialResult.
        ''' </summary>
        Private clueCommercialResult1Field As InsClueCommercialResult
        
        ''' <summary>
        ''' The formatted report is a separate object from the structured result in
        ''' clueCommercialResult1Field. Either one can be Nothing independently of the other.
        ''' </summary>
        Private formattedReportField As FormattedReportInfo
        
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                ' Each setter in this class passes its own property name, so a listener can tell
                ' which of the five values changed.
                Me.RaisePropertyChanged("Id")
            End Set
        End Property
        
        Public Property OrderId() As String
            Get
                Return Me.orderIdField
            End Get
            Set
                Me.orderIdField = value
                Me.RaisePropertyChanged("OrderId")
            End Set
        End Property
        
        Public Property ReferenceNumber() As String
            Get
                Return Me.referenceNumberField
            End Get
            Set
                Me.referenceNumberField = value
                Me.RaisePropertyChanged("ReferenceNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit element name keeps the XML name fixed no matter what the property is
        ''' called. Code can rename ClueCommercialResult1 freely, but changing this string changes
        ''' what is read and written.
        ''' </summary>
        <XmlElementAttribute("ClueCommercialResult")>  _
        Public Property ClueCommercialResult1() As InsClueCommercialResult
            Get
                Return Me.clueCommercialResult1Field
            End Get
            Set
                Me.clueCommercialResult1Field = value
                Me.RaisePropertyChanged("ClueCommercialResult1")
            End Set
        End Property
        
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set
                Me.formattedReportField = value
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class here declares its own event and its own RaisePropertyChanged because none of
        ''' them inherits anything but Object. A change to the raising pattern has to be repeated in
        ''' every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Same guarded raise as the other classes. The sender is always the
                ' ClueCommercialResult whose setter ran, never the nested result object.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommercialResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The order summary is a single nested object and not an array, so at most one
        ''' OrderSummary element is read or written.
        ''' </summary>
        Private orderSummaryField As InsClueCommProductOrderSummary
        
        ''' <summary>
        ''' Each array field whose property has XmlArrayItem serializes as a wrapper element named
        ''' after the property, with one child per entry. A Nothing array writes no wrapper, while
        ''' an empty array writes an empty wrapper.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage
        
        Private alertsField() As InsClueCommAlertType
        
        Private orderDataSetField As InsClueCommDatasetType
        
        Private additionalLineOfBusinessField As InsClueCommAdditionalLOBType
        
        ''' <summary>
        ''' Each entry becomes a MatchedClaim child inside a ClaimMatchSummary wrapper, following
        ''' the same wrapper rule as Messages and Alerts.
        ''' </summary>
        Private claimMatchSummaryField() As InsClueCommMatchedClaimType
        
        Private reportingPeriodsField As InsClueCommReportingPeriods
        
        Private lossSummaryField As InsClueCommLossSummary
        
        Private additionalOpenClaimsField As InsClueCommAdditionalOpenClaims
        
        ''' <summary>
        ''' The auto and property claims-discovery results are two independent arrays, and either
        ''' can be Nothing while the other holds entries.
        ''' </summary>
        Private claimsDiscoveryAutoResultsField() As InsClaimsDiscoveryAutoResult
        
        Private claimsDiscoveryPropertyResultsField() As InsClaimsDiscoveryPropertyResult
        
        Public Property OrderSummary() As InsClueCommProductOrderSummary
            Get
                Return Me.orderSummaryField
            End Get
            Set
                Me.orderSummaryField = value
                Me.RaisePropertyChanged("OrderSummary")
            End Set
        End Property
        
        ''' <summary>
        ''' Because IsNullable is false, Nothing entries inside the array are skipped when writing
        ''' instead of being emitted as nil elements. For example, three messages with the middle
        ''' one Nothing are written as two Message elements and read back as a two-entry array.
        ''' </summary>
        <XmlArrayItem("Message", IsNullable:=false)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                ' Only assigning a new array raises the event. Replacing an element inside the
                ' existing array goes through the array, not this setter, so listeners are not
                ' told.
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        ''' <summary>
        ''' Each alert is written as an Alert child whose own Code and Text order is fixed by
        ''' InsClueCommAlertType.
        ''' </summary>
        <XmlArrayItem("Alert", IsNullable:=false)>  _
        Public Property Alerts() As InsClueCommAlertType()
            Get
                Return Me.alertsField
            End Get
            Set
                Me.alertsField = value
                Me.RaisePropertyChanged("Alerts")
            End Set
        End Property
        
        ''' <summary>
        ''' The searched dataset is held as one object that groups the four searches, not as an
        ''' array of searches.
        ''' </summary>
        Public Property OrderDataSet() As InsClueCommDatasetType
            Get
                Return Me.orderDataSetField
            End Get
            Set
                Me.orderDataSetField = value
                Me.RaisePropertyChanged("OrderDataSet")
            End Set
        End Property
        
        Public Property AdditionalLineOfBusiness() As InsClueCommAdditionalLOBType
            Get
                Return Me.additionalLineOfBusinessField
            End Get
            Set
                Me.additionalLineOfBusinessField = value
                Me.RaisePropertyChanged("AdditionalLineOfBusiness")
            End Set
        End Property
        
        <XmlArrayItem("MatchedClaim", IsNullable:=false)>  _
        Public Property ClaimMatchSummary() As InsClueCommMatchedClaimType()
            Get
                Return Me.claimMatchSummaryField
            End Get
            Set
                Me.claimMatchSummaryField = value
                Me.RaisePropertyChanged("ClaimMatchSummary")
            End Set
        End Property
        
        ''' <summary>
        ''' ReportingPeriods, LossSummary and AdditionalOpenClaims are single nested objects. Each
        ''' is omitted from output while it is Nothing.
        ''' </summary>
        Public Property ReportingPeriods() As InsClueCommReportingPeriods
            Get
                Return Me.reportingPeriodsField
            End Get
            Set
                Me.reportingPeriodsField = value
                Me.RaisePropertyChanged("ReportingPeriods")
            End Set
        End Property
        
        Public Property LossSummary() As InsClueCommLossSummary
            Get
                Return Me.lossSummaryField
            End Get
            Set
                Me.lossSummaryField = value
                Me.RaisePropertyChanged("LossSummary")
            End Set
        End Property
        
        Public Property AdditionalOpenClaims() As InsClueCommAdditionalOpenClaims
            Get
                Return Me.additionalOpenClaimsField
            End Get
            Set
                Me.additionalOpenClaimsField = value
                Me.RaisePropertyChanged("AdditionalOpenClaims")
            End Set
        End Property
        
        <XmlArrayItem("ClaimsDiscoveryAutoResult", IsNullable:=false)>  _
        Public Property ClaimsDiscoveryAutoResults() As InsClaimsDiscoveryAutoResult()
            Get
                Return Me.claimsDiscoveryAutoResultsField
            End Get
            Set
                Me.claimsDiscoveryAutoResultsField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryAutoResults")
            End Set
        End Property
        
        ''' <summary>
        ''' Entries must be InsClaimsDiscoveryPropertyResult. Auto results belong in
        ''' ClaimsDiscoveryAutoResults, whose child element name differs.
        ''' </summary>
        <XmlArrayItem("ClaimsDiscoveryPropertyResult", IsNullable:=false)>  _
        Public Property ClaimsDiscoveryPropertyResults() As InsClaimsDiscoveryPropertyResult()
            Get
                Return Me.claimsDiscoveryPropertyResultsField
            End Get
            Set
                Me.claimsDiscoveryPropertyResultsField = value
                Me.RaisePropertyChanged("ClaimsDiscoveryPropertyResults")
            End Set
        End Property
        
        ''' <summary>
        ''' This event carries the name of whichever of the eleven properties was just assigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The notification is raised on this result object only. Changes made inside a
                ' nested object such as OrderSummary are raised by that object's own event, not
                ' this one.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommProductOrderSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The three order-summary strings are independent values. An unset one is Nothing and is
        ''' not written.
        ''' </summary>
        Private productReferenceField As String
        
        Private inquiryStatusField As String
        
        Private additionalOpenClaimStatusField As String
        
        ''' <summary>
        ''' Orders 0, 1 and 2 fix the element sequence to ProductReference, InquiryStatus, then
        ''' AdditionalOpenClaimStatus. An incoming document with those elements in another order is
        ''' not matched to these properties.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>  _
        Public Property ProductReference() As String
            Get
                Return Me.productReferenceField
            End Get
            Set
                Me.productReferenceField = value
                Me.RaisePropertyChanged("ProductReference")
            End Set
        End Property
        
        <XmlElementAttribute(Order:=1)>  _
        Public Property InquiryStatus() As String
            Get
                Return Me.inquiryStatusField
            End Get
            Set
                Me.inquiryStatusField = value
                Me.RaisePropertyChanged("InquiryStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' A new member added after this one needs Order 3 or higher, because every serialized
        ''' member of this type must carry an Order.
        ''' </summary>
        <XmlElementAttribute(Order:=2)>  _
        Public Property AdditionalOpenClaimStatus() As String
            Get
                Return Me.additionalOpenClaimStatusField
            End Get
            Set
                Me.additionalOpenClaimStatusField = value
                Me.RaisePropertyChanged("AdditionalOpenClaimStatus")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive one of the three property names shown above.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommDatasetType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' All four searches share the InsClueCommSearchType shape, so the same handling code can
        ''' read any of them. Any subset can be Nothing when the result carries fewer searches.
        ''' </summary>
        Private driverSearchField As InsClueCommSearchType
        
        Private nameSearchField As InsClueCommSearchType
        
        Private locationSearchField As InsClueCommSearchType
        
        Private policyNumberSearchField As InsClueCommSearchType
        
        ''' <summary>
        ''' None of these four properties sets Order or an element name, so each element is named
        ''' exactly as its property.
        ''' </summary>
        Public Property DriverSearch() As InsClueCommSearchType
            Get
                Return Me.driverSearchField
            End Get
            Set
                Me.driverSearchField = value
                Me.RaisePropertyChanged("DriverSearch")
            End Set
        End Property
        
        Public Property NameSearch() As InsClueCommSearchType
            Get
                Return Me.nameSearchField
            End Get
            Set
                Me.nameSearchField = value
                Me.RaisePropertyChanged("NameSearch")
            End Set
        End Property
        
        Public Property LocationSearch() As InsClueCommSearchType
            Get
                Return Me.locationSearchField
            End Get
            Set
                Me.locationSearchField = value
                Me.RaisePropertyChanged("LocationSearch")
            End Set
        End Property
        
        Public Property PolicyNumberSearch() As InsClueCommSearchType
            Get
                Return Me.policyNumberSearchField
            End Get
            Set
                Me.policyNumberSearchField = value
                ' Replacing a search object raises the event here, but editing fields inside the
                ' current search raises events only on that search object.
                Me.RaisePropertyChanged("PolicyNumberSearch")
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
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommSearchType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each LineOfBusiness element's text must match an XML name of InsClueCommLOBTypeEnum.
        ''' Text that matches no member makes deserialization throw instead of being skipped.
        ''' </summary>
        Private linesOfBusinessField() As InsClueCommLOBTypeEnum
        
        ''' <summary>
        ''' Date is a value type, so this field is never Nothing. A new object holds Date's default
        ''' value until it is assigned or read from XML.
        ''' </summary>
        Private policyEffectiveDateField As Date
        
        Private priorPoliciesField() As PriorPolicyType
        
        ''' <summary>
        ''' Carriers are plain strings, each written as its own PriorInsuranceCarrier element.
        ''' </summary>
        Private priorInsuranceCarriersField() As String
        
        Private subjectsField As InsClueCommSubjectsType
        
        Private addressesField As InsClueCommAddressesType
        
        <XmlArrayItem("LineOfBusiness", IsNullable:=false)>  _
        Public Property LinesOfBusiness() As InsClueCommLOBTypeEnum()
            Get
                Return Me.linesOfBusinessField
            End Get
            Set
                Me.linesOfBusinessField = value
                Me.RaisePropertyChanged("LinesOfBusiness")
            End Set
        End Property
        
        ''' <summary>
        ''' Without a DataType setting, XmlSerializer reads and writes this as an xsd dateTime
        ''' value, so the time-of-day and any time-zone offset come along with the date.
        ''' </summary>
        Public Property PolicyEffectiveDate() As Date
            Get
                Return Me.policyEffectiveDateField
            End Get
            Set
                Me.policyEffectiveDateField = value
                Me.RaisePropertyChanged("PolicyEffectiveDate")
            End Set
        End Property
        
        ''' <summary>
        ''' Prior policies are written as PriorPolicy children. Each child carries its own number
        ''' and effective date, separate from the search-level PolicyEffectiveDate above.
        ''' </summary>
        <XmlArrayItem("PriorPolicy", IsNullable:=false)>  _
        Public Property PriorPolicies() As PriorPolicyType()
            Get
                Return Me.priorPoliciesField
            End Get
            Set
                Me.priorPoliciesField = value
                Me.RaisePropertyChanged("PriorPolicies")
            End Set
        End Property
        
        <XmlArrayItem("PriorInsuranceCarrier", IsNullable:=false)>  _
        Public Property PriorInsuranceCarriers() As String()
            Get
                Return Me.priorInsuranceCarriersField
            End Get
            Set
                Me.priorInsuranceCarriersField = value
                Me.RaisePropertyChanged("PriorInsuranceCarriers")
            End Set
        End Property
        
        ''' <summary>
        ''' Subjects and Addresses each hold a single grouping object, not arrays, so a search
        ''' carries at most one of each.
        ''' </summary>
        Public Property Subjects() As InsClueCommSubjectsType
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        Public Property Addresses() As InsClueCommAddressesType
            Get
                Return Me.addressesField
            End Get
            Set
                Me.addressesField = value
                ' Addresses is the last property in this class, and the event here follows the
                ' same store-then-raise order as the other setters.
                Me.RaisePropertyChanged("Addresses")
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
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsClueCommAlertType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An alert is a pair of strings: Code for handling in code and Text for display. Either
        ''' can be Nothing on its own.
        ''' </summary>
        Private codeField As String
        
        Private textField As String
        
        ''' <summary>
        ''' Code is written before Text, and both need their Order values kept if members are added.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property
        
        <XmlElementAttribute(Order:=1)>  _
        Public Property Text() As String
            Get
                Return Me.textField
            End Get
            Set
                Me.textField = value
                Me.RaisePropertyChanged("Text")
            End Set
        End Property
        
        ''' <summary>
        ''' Alert objects raise changes independently of the InsClueCommercialResult array that
        ''' holds them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class PriorPolicyType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This policyEffectiveDateField belongs only to PriorPolicyType. It is unrelated to the
        ''' field of the same name in InsClueCommSearchType, and setting one does not affect the
        ''' other.
        ''' </summary>
        Private priorPolicyNumberField As String
        
        Private policyEffectiveDateField As Date
        
        <XmlElementAttribute(Order:=0)>  _
        Public Property PriorPolicyNumber() As String
            Get
                Return Me.priorPolicyNumberField
            End Get
            Set
                Me.priorPolicyNumberField = value
                Me.RaisePropertyChanged("PriorPolicyNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places the date after the policy number. Like the search-level date, it is a
        ''' value type that is never Nothing, and it serializes as an xsd dateTime.
        ''' </summary>
        <XmlElementAttribute(Order:=1)>  _
        Public Property PolicyEffectiveDate() As Date
            Get
                Return Me.policyEffectiveDateField
            End Get
            Set
                Me.policyEffectiveDateField = value
                Me.RaisePropertyChanged("PolicyEffectiveDate")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Listeners receive either PriorPolicyNumber or PolicyEffectiveDate as the changed
                ' property name.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
