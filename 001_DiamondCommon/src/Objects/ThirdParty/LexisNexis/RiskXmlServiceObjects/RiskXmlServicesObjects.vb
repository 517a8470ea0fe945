' Declares data classes that the .NET XmlSerializer maps to and from elements in the
' urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1 namespace. They cover report results, search and
' result datasets, transaction details and name/value parameters. Each class keeps its state in
' private backing fields and exposes it through public properties whose setters store the value
' and then call the class's own RaisePropertyChanged, so observers are told of every assignment.
' The result classes each hold three identifying strings plus one report object, and the property
' report in turn holds search and results datasets, forming a tree that the serializer walks from
' the top down. Enum-valued members come with a paired Boolean flag, hidden from XML, that decides
' whether the serializer writes that element at all.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' Anonymous XML type: it has no named schema type of its own and appears only nested inside
    ''' its parent element. Its three serialized members carry explicit Order values 0, 1 and 2 and
    ''' are read and written in that fixed sequence. XmlSerializer rejects a class where only some
    ''' serialized members set Order, so any new serialized member here needs an Order value too.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsCluePropertyReportResultsDatasetInquirysHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backs SectionLabel; while it is Nothing the serializer leaves the SectionLabel element
        ''' out, while an empty string is written as an empty element.
        ''' </summary>
        Private sectionLabelField As String
        
        ''' <summary>
        ''' An enum field can't be Nothing, so on its own it cannot tell an absent element from one
        ''' holding the enum's default member; developedSectionFieldSpecified carries that
        ''' difference.
        ''' </summary>
        Private developedSectionField As YesNo
        
        ''' <summary>
        ''' Reached by the serializer through DevelopedSectionSpecified. While False,
        ''' DevelopedSection is not written even if developedSectionField was set, and after a read
        ''' it is True only when the element was present.
        ''' </summary>
        Private developedSectionFieldSpecified As Boolean
        
        ''' <summary>
        ''' Flattened array: each item becomes one repeated InquiryHistory element directly under
        ''' the parent, with no wrapper element around the group. A Nothing array writes no
        ''' InquiryHistory elements.
        ''' </summary>
        Private inquiryHistoryField() As InquiryHistory
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property SectionLabel() As String
            Get
                Return Me.sectionLabelField
            End Get
            Set
                Me.sectionLabelField = value
                ' The setter does no comparison, so the event fires on every assignment, even when
                ' the new value equals the old one.
                Me.RaisePropertyChanged("SectionLabel")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property DevelopedSection() As YesNo
            Get
                Return Me.developedSectionField
            End Get
            Set
                Me.developedSectionField = value
                Me.RaisePropertyChanged("DevelopedSection")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer links this flag to DevelopedSection by its name. Setting DevelopedSection
        ''' alone writes nothing; the caller must also set this to True. XmlIgnore keeps the flag
        ''' itself out of the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property DevelopedSectionSpecified() As Boolean
            Get
                Return Me.developedSectionFieldSpecified
            End Get
            Set
                Me.developedSectionFieldSpecified = value
                Me.RaisePropertyChanged("DevelopedSectionSpecified")
            End Set
        End Property
        
        ''' <summary>
        ''' The explicit element name keeps each item's tag as InquiryHistory, and Order 2 places
        ''' these elements after SectionLabel and DevelopedSection.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("InquiryHistory", Order:=2)>  _
        Public Property InquiryHistory() As InquiryHistory()
            Get
                Return Me.inquiryHistoryField
            End Get
            Set
                Me.inquiryHistoryField = value
                Me.RaisePropertyChanged("InquiryHistory")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised by RaisePropertyChanged after a setter has already stored its field, so handlers
        ''' that read the property see the new value. The name string passed must match the
        ''' property's name exactly for bindings to react.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise notifications too. RaiseEvent does nothing when
        ''' no handler is attached, so setters also work on objects nobody observes, such as those
        ''' filled in during deserialization.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Search-side dataset made of four wrapped arrays. Each property becomes a wrapper element
    ''' named after the property, holding one child per item under the XmlArrayItem name. For
    ''' example, an array of two ResultSubject objects serializes as a Subjects element containing
    ''' two Subject elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsCluePropertyReportSearchDataset
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private subjectsField() As ResultSubject
        
        Private mortgagesField() As ResultMortgage
        
        Private policiesField() As PropertyPolicyType
        
        Private insuranceAddressesField() As QualifiedResultAddress
        
        ''' <summary>
        ''' IsNullable false means a Nothing entry inside the array is skipped rather than written
        ''' as a nil element, so an array with one Nothing slot comes back one item shorter after a
        ''' write and a read.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
        Public Property Subjects() As ResultSubject()
            Get
                Return Me.subjectsField
            End Get
            Set
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property
        
        ''' <summary>
        ''' Same wrapper pattern as Subjects: a Mortgages element holding one Mortgage child per
        ''' entry.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Mortgage", IsNullable:=false)>  _
        Public Property Mortgages() As ResultMortgage()
            Get
                Return Me.mortgagesField
            End Get
            Set
                Me.mortgagesField = value
                Me.RaisePropertyChanged("Mortgages")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlArrayItemAttribute("Policy", IsNullable:=false)>  _
        Public Property Policies() As PropertyPolicyType()
            Get
                Return Me.policiesField
            End Get
            Set
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property
        
        ''' <summary>
        ''' Items are QualifiedResultAddress objects, but each is tagged InsuranceAddress inside the
        ''' InsuranceAddresses wrapper; the XML tag name comes from the attribute, not from the item
        ''' type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("InsuranceAddress", IsNullable:=false)>  _
        Public Property InsuranceAddresses() As QualifiedResultAddress()
            Get
                Return Me.insuranceAddressesField
            End Get
            Set
                Me.insuranceAddressesField = value
                Me.RaisePropertyChanged("InsuranceAddresses")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Central report node: two code strings and four optional enum statuses, each with its own
    ''' Specified flag, plus child objects for the summary, messages, search data, results and
    ''' attributes. Its members carry no XML element attributes, so each is written as an element
    ''' named exactly after its property; renaming a property changes the XML this class reads and
    ''' writes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InsCluePropertyReport
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private reportCodeField As String
        
        Private reportTypeField As String
        
        ''' <summary>
        ''' Meaningful only together with reportUsageFieldSpecified. After a read in which the
        ''' element was absent, this field holds the enum's default member, not a value that came
        ''' from the XML.
        ''' </summary>
        Private reportUsageField As CluePropertyReportUsageEnum
        
        ''' <summary>
        ''' Reached by the serializer through ReportUsageSpecified; it is False on a new object, so
        ''' ReportUsage is omitted until a caller sets this to True.
        ''' </summary>
        Private reportUsageFieldSpecified As Boolean
        
        Private adminStatusField As CluePropertyAdminStatusEnum
        
        Private adminStatusFieldSpecified As Boolean
        
        Private adminServiceTypeField As CluePropertyAdminServiceTypeEnum
        
        Private adminServiceTypeFieldSpecified As Boolean
        
        ''' <summary>
        ''' Reference-typed children such as this one need no Specified flag. Nothing already means
        ''' absent, and the element is then left out.
        ''' </summary>
        Private cluePropertyAdditionalProductReportField As CluePropertyAdditionalProductReport
        
        Private attachment2ProcessingStatusField As Attachment2ProcessingStatusEnum
        
        Private attachment2ProcessingStatusFieldSpecified As Boolean
        
        Private inquiryProcessingSummaryField As InsCluePropertyReportSummary
        
        Private messagesField As InsCluePropertyReportMessages
        
        Private searchDatasetField As InsCluePropertyReportSearchDataset
        
        Private resultsDatasetField As InsCluePropertyReportResultsDataset
        
        Private attributeResultField As InsAttributeResult
        
        ''' <summary>
        ''' A Nothing value is left out of the output, while an empty string is written as an empty
        ''' ReportCode element; the two read back differently.
        ''' </summary>
        Public Property ReportCode() As String
            Get
                Return Me.reportCodeField
            End Get
            Set
                Me.reportCodeField = value
                Me.RaisePropertyChanged("ReportCode")
            End Set
        End Property
        
        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property
        
        Public Property ReportUsage() As CluePropertyReportUsageEnum
            Get
                Return Me.reportUsageField
            End Get
            Set
                Me.reportUsageField = value
                Me.RaisePropertyChanged("ReportUsage")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: assigning AdminStatus and ReportUsage but setting only AdminStatusSpecified to
        ''' True writes AdminStatus and drops ReportUsage. Each Specified flag governs only its own
        ''' enum.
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
        
        Public Property AdminStatus() As CluePropertyAdminStatusEnum
            Get
                Return Me.adminStatusField
            End Get
            Set
                Me.adminStatusField = value
                Me.RaisePropertyChanged("AdminStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' Gate for AdminStatus, following the same naming rule as ReportUsageSpecified.
        ''' </summary>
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
        
        Public Property AdminServiceType() As CluePropertyAdminServiceTypeEnum
            Get
                Return Me.adminServiceTypeField
            End Get
            Set
                Me.adminServiceTypeField = value
                Me.RaisePropertyChanged("AdminServiceType")
            End Set
        End Property
        
        ''' <summary>
        ''' Gate for AdminServiceType. Without it set to True, AdminServiceType never reaches the
        ''' output.
        ''' </summary>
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
        
        Public Property CluePropertyAdditionalProductReport() As CluePropertyAdditionalProductReport
            Get
                Return Me.cluePropertyAdditionalProductReportField
            End Get
            Set
                Me.cluePropertyAdditionalProductReportField = value
                Me.RaisePropertyChanged("CluePropertyAdditionalProductReport")
            End Set
        End Property
        
        Public Property Attachment2ProcessingStatus() As Attachment2ProcessingStatusEnum
            Get
                Return Me.attachment2ProcessingStatusField
            End Get
            Set
                Me.attachment2ProcessingStatusField = value
                Me.RaisePropertyChanged("Attachment2ProcessingStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' Gate for Attachment2ProcessingStatus. Reading a report that lacks that element leaves
        ''' this False.
        ''' </summary>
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
        
        Public Property InquiryProcessingSummary() As InsCluePropertyReportSummary
            Get
                Return Me.inquiryProcessingSummaryField
            End Get
            Set
                Me.inquiryProcessingSummaryField = value
                Me.RaisePropertyChanged("InquiryProcessingSummary")
            End Set
        End Property
        
        Public Property Messages() As InsCluePropertyReportMessages
            Get
                Return Me.messagesField
            End Get
            Set
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning a new dataset raises SearchDataset here. Edits made later to the dataset's own
        ''' arrays raise events on the dataset object instead.
        ''' </summary>
        Public Property SearchDataset() As InsCluePropertyReportSearchDataset
            Get
                Return Me.searchDatasetField
            End Get
            Set
                Me.searchDatasetField = value
                Me.RaisePropertyChanged("SearchDataset")
            End Set
        End Property
        
        Public Property ResultsDataset() As InsCluePropertyReportResultsDataset
            Get
                Return Me.resultsDatasetField
            End Get
            Set
                Me.resultsDatasetField = value
                Me.RaisePropertyChanged("ResultsDataset")
            End Set
        End Property
        
        Public Property AttributeResult() As InsAttributeResult
            Get
                Return Me.attributeResultField
            End Get
            Set
                Me.attributeResultField = value
                Me.RaisePropertyChanged("AttributeResult")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top-level wrapper for a property report: three identifying strings and the
    ''' InsCluePropertyReport that holds the data. CurrentCarrierResult and ClueAutoResult have the
    ''' same shape with a different report type. Code handling all three reads Id, OrderId and
    ''' ReferenceNumber the same way, though the three classes share no base class or interface
    ''' beyond INotifyPropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CluePropertyResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        ''' <summary>
        ''' Nothing here means no CluePropertyReport element was read or will be written. Callers
        ''' must check for it before reaching into the report's datasets.
        ''' </summary>
        Private cluePropertyReportField As InsCluePropertyReport
        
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
        ''' Replacing the report raises CluePropertyReport only. Changes made later inside the
        ''' nested report fire on that report object, not on this wrapper.
        ''' </summary>
        Public Property CluePropertyReport() As InsCluePropertyReport
            Get
                Return Me.cluePropertyReportField
            End Get
            Set
                Me.cluePropertyReportField = value
                Me.RaisePropertyChanged("CluePropertyReport")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same three identifier strings as CluePropertyResult, but the payload is a
    ''' CurrentCarrierReport, carried in an element of that name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CurrentCarrierResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        Private currentCarrierReportField As CurrentCarrierReport
        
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
        ''' The property and its type share the name CurrentCarrierReport; inside this class the
        ''' type is still resolved in the As clause.
        ''' </summary>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Pairs a details object with a processing status in explicit Order 0 and 1. The status is
    ''' written only when ClueProcessingStatusSpecified is True.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ClueTransactionDetailsEx
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private transactionDetailsExField As TransactionDetailsEx
        
        Private clueProcessingStatusField As ClueAutoAdminStatusEnum
        
        ''' <summary>
        ''' False on a new object, so ClueProcessingStatus stays out of the XML until a caller opts
        ''' in through ClueProcessingStatusSpecified.
        ''' </summary>
        Private clueProcessingStatusFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places this status after TransactionDetailsEx. The enum type is
        ''' ClueAutoAdminStatusEnum even though it sits beside general transaction details.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ClueProcessingStatus() As ClueAutoAdminStatusEnum
            Get
                Return Me.clueProcessingStatusField
            End Get
            Set
                Me.clueProcessingStatusField = value
                Me.RaisePropertyChanged("ClueProcessingStatus")
            End Set
        End Property
        
        ''' <summary>
        ''' Example: setting ClueProcessingStatus and leaving this False sends only
        ''' TransactionDetailsEx. After a read, True means the status element was present in the
        ''' input.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClueProcessingStatusSpecified() As Boolean
            Get
                Return Me.clueProcessingStatusFieldSpecified
            End Get
            Set
                Me.clueProcessingStatusFieldSpecified = value
                Me.RaisePropertyChanged("ClueProcessingStatusSpecified")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Automobile counterpart of CluePropertyResult, with the same three identifiers and an
    ''' InsClueAutoReport payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ClueAutoResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private idField As String
        
        Private orderIdField As String
        
        Private referenceNumberField As String
        
        Private clueAutoReportField As InsClueAutoReport
        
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
        ''' Holds the whole automobile report. As with the other result wrappers, replacing it
        ''' raises one event here, and later edits to the nested object do not.
        ''' </summary>
        Public Property ClueAutoReport() As InsClueAutoReport
            Get
                Return Me.clueAutoReportField
            End Get
            Set
                Me.clueAutoReportField = value
                Me.RaisePropertyChanged("ClueAutoReport")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries free-form parameters as NameValuePair items inside a Parameters wrapper element, one
    ''' Parameter child per pair. It gives callers a place for extra values without adding typed
    ''' members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AdditionalDataStruct
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private parametersField() As NameValuePair
        
        ''' <summary>
        ''' XmlArray supplies Order 0 for the wrapper element while XmlArrayItem names each child. A
        ''' Nothing array writes no Parameters element at all, and Nothing entries are skipped.
        ''' Duplicate names are kept as separate Parameter elements, since nothing here checks them.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Parameter", IsNullable:=false)>  _
        Public Property Parameters() As NameValuePair()
            Get
                Return Me.parametersField
            End Get
            Set
                Me.parametersField = value
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' A fresh PropertyChangedEventArgs is built on each call. The name is passed on as given,
        ''' with no check that it matches a real property, so a mistyped string in a setter reaches
        ''' handlers as is.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
