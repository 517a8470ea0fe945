' Defines data classes that mirror the XML of an insurance rule-plan web service response, so
' XmlSerializer can turn that XML into objects and back. LenderInsuranceVerificationResult holds
' an InsLenderInsuranceVerificationReport, and that report in turn holds the summary, transaction
' details, messages and data sets. The two summary classes, the message class and the speeding
' class carry leaf values. Every property is a private field with a getter and setter, and each
' setter stores the value and then calls RaisePropertyChanged. Several non-string values are
' paired with an XmlIgnore'd ...Specified flag, which the serializer reads to decide whether the
' element is written and sets when it reads that element.
Option Strict On
Option Explicit On

Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Holds the vehicle-level policy counts and flags. AnonymousType:=true means the schema
    ''' declares this type inline inside its parent element rather than as a named type, so in XML
    ''' it has no type name of its own and appears only nested in that parent.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class SummaryVehicleSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept as a String because the XML type is nonNegativeInteger, which XmlSerializer handles
        ''' as text; Nothing means the element is left out when writing.
        ''' </summary>
        Private totalPoliciesFoundField As String
        
        Private recordsFoundField As Boolean
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so this flag is what tells an absent RecordsFound apart
        ''' from an explicit False.
        ''' </summary>
        Private recordsFoundFieldSpecified As Boolean
        
        Private currentPolicyFoundField As Boolean
        
        Private currentPolicyFoundFieldSpecified As Boolean
        
        Private ageOfPolicyField As String
        
        Private totalPriorPoliciesFoundField As String
        
        ''' <summary>
        ''' DataType names the schema type the text must carry, but the value still travels as a
        ''' string, so callers convert it themselves, for example "3" becomes 3 only after
        ''' Integer.Parse.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property TotalPoliciesFound() As String
            Get
                Return Me.totalPoliciesFoundField
            End Get
            Set
                Me.totalPoliciesFoundField = value
                ' Raised after the field is stored, so a handler that reads the property sees the
                ' new value; there is no comparison with the old value, so it fires on every
                ' assignment, even an unchanged one.
                Me.RaisePropertyChanged("TotalPoliciesFound")
            End Set
        End Property
        
        ''' <summary>
        ''' Written to XML only when RecordsFoundSpecified is True. Example: setting RecordsFound =
        ''' True but leaving the flag False writes no RecordsFound element, and reading XML without
        ''' that element leaves both at False.
        ''' </summary>
        Public Property RecordsFound() As Boolean
            Get
                Return Me.recordsFoundField
            End Get
            Set
                Me.recordsFoundField = value
                Me.RaisePropertyChanged("RecordsFound")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlIgnore keeps this flag itself out of the XML; XmlSerializer finds it by the name
        ''' pattern &lt;member&gt;Specified, checks it before writing RecordsFound and sets it to
        ''' True when that element is read.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RecordsFoundSpecified() As Boolean
            Get
                Return Me.recordsFoundFieldSpecified
            End Get
            Set
                Me.recordsFoundFieldSpecified = value
                Me.RaisePropertyChanged("RecordsFoundSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same pairing as RecordsFound: serialized only when CurrentPolicyFoundSpecified is True,
        ''' so assign both together when building a message.
        ''' </summary>
        Public Property CurrentPolicyFound() As Boolean
            Get
                Return Me.currentPolicyFoundField
            End Get
            Set
                Me.currentPolicyFoundField = value
                Me.RaisePropertyChanged("CurrentPolicyFound")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CurrentPolicyFoundSpecified() As Boolean
            Get
                Return Me.currentPolicyFoundFieldSpecified
            End Get
            Set
                Me.currentPolicyFoundFieldSpecified = value
                Me.RaisePropertyChanged("CurrentPolicyFoundSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Another nonNegativeInteger text value; unlike the Booleans it needs no Specified flag,
        ''' because Nothing already marks it as absent.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property AgeOfPolicy() As String
            Get
                Return Me.ageOfPolicyField
            End Get
            Set
                Me.ageOfPolicyField = value
                Me.RaisePropertyChanged("AgeOfPolicy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property TotalPriorPoliciesFound() As String
            Get
                Return Me.totalPriorPoliciesFoundField
            End Get
            Set
                Me.totalPriorPoliciesFoundField = value
                Me.RaisePropertyChanged("TotalPriorPoliciesFound")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged so binding code can subscribe; every setter in this
        ''' class reports through this one event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can report its own changes. RaiseEvent does nothing when no
        ''' handler is attached, so the setters work without subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Subject-level counterpart of SummaryVehicleSummary: the same policy members under the same
    ''' XML rules, plus lapse data. It is also an anonymous schema type and appears only nested in
    ''' its parent element.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class SummarySubjectSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' String-typed counts in this class follow the same rule as in the vehicle summary:
        ''' Nothing omits the element, and any text is read back unparsed.
        ''' </summary>
        Private totalPoliciesFoundField As String
        
        Private recordsFoundField As Boolean
        
        Private recordsFoundFieldSpecified As Boolean
        
        Private currentPolicyFoundField As Boolean
        
        Private currentPolicyFoundFieldSpecified As Boolean
        
        Private ageOfPolicyField As String
        
        Private totalPriorPoliciesFoundField As String
        
        ''' <summary>
        ''' Paired with policyLapseFoundFieldSpecified below; the Boolean is written only while that
        ''' flag is True.
        ''' </summary>
        Private policyLapseFoundField As Boolean
        
        Private policyLapseFoundFieldSpecified As Boolean
        
        Private totalPolicyLapsesField As String
        
        Private policyLapseAgeField As String
        
        ''' <summary>
        ''' Unlike the neighbouring count fields, this one has no DataType attribute, so it maps to
        ''' plain xsd:string text.
        ''' </summary>
        Private policyLapseLengthField As String
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property TotalPoliciesFound() As String
            Get
                Return Me.totalPoliciesFoundField
            End Get
            Set
                Me.totalPoliciesFoundField = value
                Me.RaisePropertyChanged("TotalPoliciesFound")
            End Set
        End Property
        
        Public Property RecordsFound() As Boolean
            Get
                Return Me.recordsFoundField
            End Get
            Set
                Me.recordsFoundField = value
                Me.RaisePropertyChanged("RecordsFound")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RecordsFoundSpecified() As Boolean
            Get
                Return Me.recordsFoundFieldSpecified
            End Get
            Set
                Me.recordsFoundFieldSpecified = value
                Me.RaisePropertyChanged("RecordsFoundSpecified")
            End Set
        End Property
        
        Public Property CurrentPolicyFound() As Boolean
            Get
                Return Me.currentPolicyFoundField
            End Get
            Set
                Me.currentPolicyFoundField = value
                Me.RaisePropertyChanged("CurrentPolicyFound")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property CurrentPolicyFoundSpecified() As Boolean
            Get
                Return Me.currentPolicyFoundFieldSpecified
            End Get
            Set
                Me.currentPolicyFoundFieldSpecified = value
                Me.RaisePropertyChanged("CurrentPolicyFoundSpecified")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property AgeOfPolicy() As String
            Get
                Return Me.ageOfPolicyField
            End Get
            Set
                Me.ageOfPolicyField = value
                Me.RaisePropertyChanged("AgeOfPolicy")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property TotalPriorPoliciesFound() As String
            Get
                Return Me.totalPriorPoliciesFoundField
            End Get
            Set
                Me.totalPriorPoliciesFoundField = value
                Me.RaisePropertyChanged("TotalPriorPoliciesFound")
            End Set
        End Property
        
        ''' <summary>
        ''' Written only when PolicyLapseFoundSpecified is True. The lapse count, age and length
        ''' below do not depend on this flag; each is written whenever it is not Nothing, so they
        ''' are not kept consistent with it by this class.
        ''' </summary>
        Public Property PolicyLapseFound() As Boolean
            Get
                Return Me.policyLapseFoundField
            End Get
            Set
                Me.policyLapseFoundField = value
                Me.RaisePropertyChanged("PolicyLapseFound")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property PolicyLapseFoundSpecified() As Boolean
            Get
                Return Me.policyLapseFoundFieldSpecified
            End Get
            Set
                Me.policyLapseFoundFieldSpecified = value
                Me.RaisePropertyChanged("PolicyLapseFoundSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' nonNegativeInteger text, so a count such as "2" reaches callers as a string.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property TotalPolicyLapses() As String
            Get
                Return Me.totalPolicyLapsesField
            End Get
            Set
                Me.totalPolicyLapsesField = value
                Me.RaisePropertyChanged("TotalPolicyLapses")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(DataType:="nonNegativeInteger")>  _
        Public Property PolicyLapseAge() As String
            Get
                Return Me.policyLapseAgeField
            End Get
            Set
                Me.policyLapseAgeField = value
                Me.RaisePropertyChanged("PolicyLapseAge")
            End Set
        End Property
        
        ''' <summary>
        ''' Carries no DataType, so any text is accepted here, unlike the count-style members above.
        ''' </summary>
        Public Property PolicyLapseLength() As String
            Get
                Return Me.policyLapseLengthField
            End Get
            Set
                Me.policyLapseLengthField = value
                Me.RaisePropertyChanged("PolicyLapseLength")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A named schema type, so other elements can refer to it by type name. Every serialized
    ''' property has an explicit Order from 0 to 7, which fixes the element sequence. XmlSerializer
    ''' requires Order on all serialized members once any member uses it, so a new serialized
    ''' property must also get an Order or serialization fails.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsLenderInsuranceVerificationReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private summaryField As Summary
        
        Private lenderInsuranceVerificationTransactionDetailsField As LenderInsuranceVerificationTransactionDetailsEx
        
        Private lenderInsuranceVerificationAdditionalProductReportField As LenderInsuranceVerificationAdditionalProductReport
        
        ''' <summary>
        ''' Paired with reportUsageFieldSpecified; while that flag is False the element is skipped,
        ''' whatever value this field holds.
        ''' </summary>
        Private reportUsageField As LenderInsuranceVerificationReportUsageEnum
        
        Private reportUsageFieldSpecified As Boolean
        
        Private reportCodeField As String
        
        ''' <summary>
        ''' Nothing for this array omits the whole Messages wrapper, while an empty array writes an
        ''' empty wrapper element.
        ''' </summary>
        Private messagesField() As InsuranceReportMessage
        
        Private searchDataSetField As InsSearchDataSetType
        
        Private resultsDataSetField As InsResultsDataSetType
        
        ''' <summary>
        ''' Order:=0 puts Summary first; the serializer writes and expects the elements in ascending
        ''' Order.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Summary() As Summary
            Get
                Return Me.summaryField
            End Get
            Set
                Me.summaryField = value
                Me.RaisePropertyChanged("Summary")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property LenderInsuranceVerificationTransactionDetails() As LenderInsuranceVerificationTransactionDetailsEx
            Get
                Return Me.lenderInsuranceVerificationTransactionDetailsField
            End Get
            Set
                Me.lenderInsuranceVerificationTransactionDetailsField = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationTransactionDetails")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property LenderInsuranceVerificationAdditionalProductReport() As LenderInsuranceVerificationAdditionalProductReport
            Get
                Return Me.lenderInsuranceVerificationAdditionalProductReportField
            End Get
            Set
                Me.lenderInsuranceVerificationAdditionalProductReportField = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationAdditionalProductReport")
            End Set
        End Property
        
        ''' <summary>
        ''' Serialized at position 3 only when ReportUsageSpecified is True; a report built in code
        ''' without setting the flag sends no ReportUsage element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ReportUsage() As LenderInsuranceVerificationReportUsageEnum
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property
        
        ''' <summary>
        ''' Ignored members need no Order, which is why this flag is the one property without it.
        ''' </summary>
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
        
        ''' <summary>
        ''' XmlArray wraps the items in one Messages element with a Message child per array entry,
        ''' in array order. IsNullable:=false means a Nothing entry is not written as an xsi:nil
        ''' Message element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SearchDataSet() As InsSearchDataSetType
            Get
                Return Me.searchDataSetField
            End Get
            Set
                Me.searchDataSetField = value
                Me.RaisePropertyChanged("SearchDataSet")
            End Set
        End Property
        
        ''' <summary>
        ''' Last in sequence at Order 7, so ResultsDataSet is expected after SearchDataSet in the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property ResultsDataSet() As InsResultsDataSetType
            Get
                Return Me.resultsDataSetField
            End Get
            Set
                Me.resultsDataSetField = value
                Me.RaisePropertyChanged("ResultsDataSet")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Ties a report to its Id, OrderId and ReferenceNumber. None of its properties carry XML
    ''' attributes, so each maps to an element named exactly like the property.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class LenderInsuranceVerificationResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        ''' <summary>
        ''' Holds the whole report; when it is Nothing the element is left out, so check it before
        ''' walking into Summary or Messages.
        ''' </summary>
        Private lenderInsuranceVerificationReportField As InsLenderInsuranceVerificationReport
        
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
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
        ''' Assigning a new report replaces the reference and raises PropertyChanged for this
        ''' property only; changes made inside the report raise events on the report object, not
        ''' here.
        ''' </summary>
        Public Property LenderInsuranceVerificationReport() As InsLenderInsuranceVerificationReport
            Get
                Return Me.lenderInsuranceVerificationReportField
            End Get
            Set
                Me.lenderInsuranceVerificationReportField = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationReport")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A single message as three strings. With no DataType on any of them, each is written only
    ''' when it is not Nothing and is read back as raw text.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRMessage
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private messageCodeField As String
        
        Private messageField As String
        
        Private messageTypeField As String
        
        ''' <summary>
        ''' Code, text and type are independent: the class does not require any of them, so a
        ''' message may arrive with only some set.
        ''' </summary>
        Public Property MessageCode() As String
            Get
                Return Me.messageCodeField
            End Get
            Set
                Me.messageCodeField = value
                Me.RaisePropertyChanged("MessageCode")
            End Set
        End Property
        
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property
        
        Public Property MessageType() As String
            Get
                Return Me.messageTypeField
            End Get
            Set
                Me.messageTypeField = value
                Me.RaisePropertyChanged("MessageType")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs an over-the-limit value with a speed limit value. Each has its own Specified flag, so
    ''' the two are serialized independently and a record can carry one, both or neither.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsMVRSpeedingOvertheLimit
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private speedOverTheLimitField As InsMVRSpeedOverTheLimit
        
        Private speedOverTheLimitFieldSpecified As Boolean
        
        Private speedLimitField As InsMVRSpeedLimit
        
        Private speedLimitFieldSpecified As Boolean
        
        ''' <summary>
        ''' Written only when SpeedOverTheLimitSpecified is True; a newly created instance has both
        ''' flags False and so serializes as an empty element.
        ''' </summary>
        Public Property SpeedOverTheLimit() As InsMVRSpeedOverTheLimit
            Get
                Return Me.speedOverTheLimitField
            End Get
            Set
                Me.speedOverTheLimitField = value
                Me.RaisePropertyChanged("SpeedOverTheLimit")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SpeedOverTheLimitSpecified() As Boolean
            Get
                Return Me.speedOverTheLimitFieldSpecified
            End Get
            Set
                Me.speedOverTheLimitFieldSpecified = value
                Me.RaisePropertyChanged("SpeedOverTheLimitSpecified")
            End Set
        End Property
        
        Public Property SpeedLimit() As InsMVRSpeedLimit
            Get
                Return Me.speedLimitField
            End Get
            Set
                Me.speedLimitField = value
                Me.RaisePropertyChanged("SpeedLimit")
            End Set
        End Property
        
        ''' <summary>
        ''' Gates SpeedLimit the same way; setting SpeedLimit alone does not make it appear in the
        ''' XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property SpeedLimitSpecified() As Boolean
            Get
                Return Me.speedLimitFieldSpecified
            End Get
            Set
                Me.speedLimitFieldSpecified = value
                Me.RaisePropertyChanged("SpeedLimitSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' Same event pattern as the other classes: every setter above reports its property name
        ''' through it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Sends the exact property name string, so renaming a property without changing its string
        ''' leaves listeners watching the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
