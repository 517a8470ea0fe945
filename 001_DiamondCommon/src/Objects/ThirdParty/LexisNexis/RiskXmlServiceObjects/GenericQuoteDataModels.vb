' Plain data classes that XmlSerializer maps to and from XML elements in the ruleplan namespace of
' a risk-report service. They cover motor vehicle record results and property claim history
' results. Containers hold nested instances: MotorVehicleResult points to an InsMVRReport and its
' search dataset, the report carries an InsMVRProcessingInfo, and
' InsCluePropertyReportResultsDataset holds arrays of PropertyClaimHistory. Every property setter
' stores the value and then raises PropertyChanged with the property's own name. For value-type
' members, a companion Boolean Specified property decides whether the element is written and
' records whether it was read.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Header and processing metadata for one MVR request. XmlType places the type in the ruleplan
    ''' namespace, and each property name becomes its XML element name. Renaming a property
    ''' therefore changes the element the serializer reads and writes.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsMVRProcessingInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String fields need no Specified companion, because a Nothing value is simply left out
        ''' when serialized.
        ''' </summary>
        Private orderIDField As String

        Private quotebackField As String

        Private statePostalCodeField As String

        Private mVRStatusField As MVRStatus

        ''' <summary>
        ''' Pairs with mVRStatusField. An enum always holds some value, so XmlSerializer writes
        ''' MVRStatus only while this flag is True, and sets the flag True when the element appears
        ''' in input. Assigning a status while leaving the flag False means the status is not
        ''' written.
        ''' </summary>
        Private mVRStatusFieldSpecified As Boolean

        ''' <summary>
        ''' Date has no Specified companion, so ProcessDate is always written. An instance that was
        ''' never set goes out as Date.MinValue rather than being omitted.
        ''' </summary>
        Private processDateField As Date

        Private accountNumberField As String

        Private driversLicenseField As DriversLicense

        Private dmvAccountField As String

        ''' <summary>
        ''' InformationSource and InformationOrigin share the InsMVRInformationSource enum but each
        ''' has its own Specified flag, so either can be present without the other.
        ''' </summary>
        Private informationSourceField As InsMVRInformationSource

        Private informationSourceFieldSpecified As Boolean

        Private informationOriginField As InsMVRInformationSource

        Private informationOriginFieldSpecified As Boolean

        ''' <summary>
        ''' A genuine count of 0 looks the same as an unset field. It is serialized only if
        ''' RecordCountSpecified, or ReturnCountSpecified for ReturnCount, is set True.
        ''' </summary>
        Private recordCountField As Integer

        Private recordCountFieldSpecified As Boolean

        Private returnCountField As Integer

        Private returnCountFieldSpecified As Boolean

        Private noHitCreditIndicatorField As String

        Public Property OrderID() As String
            Get
                Return Me.orderIDField
            End Get
            Set
                ' The setter has no equality check, so listeners are notified on every assignment.
                ' This includes identical values and the assignments XmlSerializer makes while
                ' filling the object during deserialization.
                Me.orderIDField = value
                Me.RaisePropertyChanged("OrderID")
            End Set
        End Property

        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property

        Public Property StatePostalCode() As String
            Get
                Return Me.statePostalCodeField
            End Get
            Set
                Me.statePostalCodeField = value
                Me.RaisePropertyChanged("StatePostalCode")
            End Set
        End Property

        Public Property MVRStatus() As MVRStatus
            Get
                Return Me.mVRStatusField
            End Get
            Set
                Me.mVRStatusField = value
                Me.RaisePropertyChanged("MVRStatus")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. The serializer still pairs it with
        ''' MVRStatus through the PropertyNameSpecified naming convention and consults it when
        ''' writing and reading that element.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property MVRStatusSpecified() As Boolean
            Get
                Return Me.mVRStatusFieldSpecified
            End Get
            Set
                Me.mVRStatusFieldSpecified = value
                Me.RaisePropertyChanged("MVRStatusSpecified")
            End Set
        End Property

        Public Property ProcessDate() As Date
            Get
                Return Me.processDateField
            End Get
            Set
                Me.processDateField = value
                Me.RaisePropertyChanged("ProcessDate")
            End Set
        End Property

        Public Property AccountNumber() As String
            Get
                Return Me.accountNumberField
            End Get
            Set
                Me.accountNumberField = value
                Me.RaisePropertyChanged("AccountNumber")
            End Set
        End Property

        Public Property DriversLicense() As DriversLicense
            Get
                Return Me.driversLicenseField
            End Get
            Set
                Me.driversLicenseField = value
                Me.RaisePropertyChanged("DriversLicense")
            End Set
        End Property

        Public Property DmvAccount() As String
            Get
                Return Me.dmvAccountField
            End Get
            Set
                Me.dmvAccountField = value
                Me.RaisePropertyChanged("DmvAccount")
            End Set
        End Property

        Public Property InformationSource() As InsMVRInformationSource
            Get
                Return Me.informationSourceField
            End Get
            Set
                Me.informationSourceField = value
                Me.RaisePropertyChanged("InformationSource")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property InformationSourceSpecified() As Boolean
            Get
                Return Me.informationSourceFieldSpecified
            End Get
            Set
                Me.informationSourceFieldSpecified = value
                Me.RaisePropertyChanged("InformationSourceSpecified")
            End Set
        End Property

        Public Property InformationOrigin() As InsMVRInformationSource
            Get
                Return Me.informationOriginField
            End Get
            Set
                Me.informationOriginField = value
                Me.RaisePropertyChanged("InformationOrigin")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property InformationOriginSpecified() As Boolean
            Get
                Return Me.informationOriginFieldSpecified
            End Get
            Set
                Me.informationOriginFieldSpecified = value
                Me.RaisePropertyChanged("InformationOriginSpecified")
            End Set
        End Property

        Public Property RecordCount() As Integer
            Get
                Return Me.recordCountField
            End Get
            Set
                Me.recordCountField = value
                Me.RaisePropertyChanged("RecordCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property RecordCountSpecified() As Boolean
            Get
                Return Me.recordCountFieldSpecified
            End Get
            Set
                Me.recordCountFieldSpecified = value
                Me.RaisePropertyChanged("RecordCountSpecified")
            End Set
        End Property

        Public Property ReturnCount() As Integer
            Get
                Return Me.returnCountField
            End Get
            Set
                Me.returnCountField = value
                Me.RaisePropertyChanged("ReturnCount")
            End Set
        End Property

        <System.Xml.Serialization.XmlIgnoreAttribute()>
        Public Property ReturnCountSpecified() As Boolean
            Get
                Return Me.returnCountFieldSpecified
            End Get
            Set
                Me.returnCountFieldSpecified = value
                Me.RaisePropertyChanged("ReturnCountSpecified")
            End Set
        End Property

        Public Property NoHitCreditIndicator() As String
            Get
                Return Me.noHitCreditIndicatorField
            End Get
            Set
                Me.noHitCreditIndicatorField = value
                Me.RaisePropertyChanged("NoHitCreditIndicator")
            End Set
        End Property

        ''' <summary>
        ''' Raised by every setter in this class. The event argument carries the literal name string
        ''' passed to RaisePropertyChanged, which must match the property's name for bound listeners
        ''' to refresh the right member.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can notify for their own members. RaiseEvent does nothing
        ''' when no handler is attached, so no null check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Groups processing info, the identification option and the response for one MVR report. All
    ''' three elements carry explicit Order values 0 to 2, fixing their sequence in the XML. With
    ''' XmlSerializer, once one serialized member of a class has an Order, every other serialized
    ''' member must have one too, or building the serializer throws; a new property here would need
    ''' Order:=3.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsMVRReport
        Implements System.ComponentModel.INotifyPropertyChanged

        Private processingInfoField As InsMVRProcessingInfo

        Private optionField As IdentificationType

        Private responseField As InsMVRResponse

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property ProcessingInfo() As InsMVRProcessingInfo
            Get
                Return Me.processingInfoField
            End Get
            Set
                Me.processingInfoField = value
                Me.RaisePropertyChanged("ProcessingInfo")
            End Set
        End Property

        ''' <summary>
        ''' Option is a Visual Basic keyword, so the brackets escape it. The XML element name and
        ''' the PropertyChanged name are both the plain word Option.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property [Option]() As IdentificationType
            Get
                Return Me.optionField
            End Get
            Set
                Me.optionField = value
                Me.RaisePropertyChanged("Option")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property Response() As InsMVRResponse
            Get
                Return Me.responseField
            End Get
            Set
                Me.responseField = value
                Me.RaisePropertyChanged("Response")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Holds only the list of subjects returned from a search.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsMVRReportSearchDataset
        Implements System.ComponentModel.INotifyPropertyChanged

        Private subjectsField() As ResultSubject

        ''' <summary>
        ''' XmlArray with XmlArrayItem writes a Subjects wrapper element containing one Subject
        ''' element per entry. IsNullable:=False means a Nothing entry is skipped rather than
        ''' written as a nil element. A Nothing array writes no wrapper at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
            System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=False)>
        Public Property Subjects() As ResultSubject()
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Top-level result for one motor vehicle lookup, linking identifiers, a message, the search
    ''' dataset, the parsed report and a formatted report. Unlike InsMVRReport, none of its members
    ''' carries an Order value, so none may gain one unless all of them do.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class MotorVehicleResult
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        Private orderIdField As String

        Private referenceNumberField As String

        Private messageField As InsuranceReportMessage

        Private searchDatasetField As InsMVRReportSearchDataset

        Private mVRReportField As InsMVRReport

        Private formattedReportField As FormattedReportInfo

        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        ''' <summary>
        ''' OrderId here differs in case from InsMVRProcessingInfo.OrderID. XML names are
        ''' case-sensitive, so the two map to different element names, and renaming either to match
        ''' the other changes what the serializer reads and writes.
        ''' </summary>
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

        Public Property Message() As InsuranceReportMessage
            Get
                Return Me.messageField
            End Get
            Set
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        Public Property SearchDataset() As InsMVRReportSearchDataset
            Get
                Return Me.searchDatasetField
            End Get
            Set
                Me.searchDatasetField = value
                Me.RaisePropertyChanged("SearchDataset")
            End Set
        End Property

        Public Property MVRReport() As InsMVRReport
            Get
                Return Me.mVRReportField
            End Get
            Set
                Me.mVRReportField = value
                Me.RaisePropertyChanged("MVRReport")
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Extends transaction details with an enum processing status. TransactionDetailsEx and
    ''' ClueProcessingStatus are ordered 0 and 1. The Specified flag is ignored by the serializer,
    ''' so it needs no Order.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CluePropertyTransactionDetailsEx
        Implements System.ComponentModel.INotifyPropertyChanged

        Private transactionDetailsExField As TransactionDetailsEx

        Private clueProcessingStatusField As CluePropertyAdminStatusEnum

        Private clueProcessingStatusFieldSpecified As Boolean

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                Return Me.transactionDetailsExField
            End Get
            Set
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property ClueProcessingStatus() As CluePropertyAdminStatusEnum
            Get
                Return Me.clueProcessingStatusField
            End Get
            Set
                Me.clueProcessingStatusField = value
                Me.RaisePropertyChanged("ClueProcessingStatus")
            End Set
        End Property

        ''' <summary>
        ''' ClueProcessingStatus is written only while this flag is True. On reading, the flag
        ''' becomes True only when the element is present, which lets callers tell a missing status
        ''' apart from the enum's zero value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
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
    ''' One claim history block: an array of claims plus an optional HistoryTypeEnum Type that has
    ''' its own Specified flag.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class PropertyClaimHistory
        Implements System.ComponentModel.INotifyPropertyChanged

        Private claimsField() As PropertyClaim

        Private typeField As HistoryTypeEnum

        Private typeFieldSpecified As Boolean

        ''' <summary>
        ''' There is no XmlArray attribute, so the wrapper element takes the property name Claims,
        ''' with one Claim element per entry. Nothing entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Claim", IsNullable:=False)>
        Public Property Claims() As PropertyClaim()
            Get
                Return Me.claimsField
            End Get
            Set
                Me.claimsField = value
                Me.RaisePropertyChanged("Claims")
            End Set
        End Property

        Public Property Type() As HistoryTypeEnum
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        ''' <summary>
        ''' Type is emitted only when this flag is True. After reading, it is the only way to tell
        ''' an absent Type from one that holds the enum's zero value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


    ''' <summary>
    ''' Result dataset of a property claims report: claim histories, inquiry history, additional
    ''' information, attached products and consumer statements. None of its members has an Order.
    ''' Each of the three array members is written as a wrapper element with one child element per
    ''' entry.
    ''' </summary>
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsCluePropertyReportResultsDataset
        Implements System.ComponentModel.INotifyPropertyChanged

        Private claimsHistoryField() As PropertyClaimHistory

        ''' <summary>
        ''' Unlike its neighbours, InquirysHistory is a single nested object rather than an array.
        ''' Its spelling is also its element name, so changing the spelling changes the XML.
        ''' </summary>
        Private inquirysHistoryField As InsCluePropertyReportResultsDatasetInquirysHistory

        Private additionalInformationField As AdditionalInformation

        Private attachedProductsField() As AttachedProduct

        Private consumerStatementsField() As ConsumerStatement

        ''' <summary>
        ''' The ClaimsHistory wrapper holds one ClaimHistory element per PropertyClaimHistory. Each
        ''' of those wraps its own Claims array in turn, giving two levels of wrapper elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ClaimHistory", IsNullable:=False)>
        Public Property ClaimsHistory() As PropertyClaimHistory()
            Get
                Return Me.claimsHistoryField
            End Get
            Set
                Me.claimsHistoryField = value
                Me.RaisePropertyChanged("ClaimsHistory")
            End Set
        End Property

        Public Property InquirysHistory() As InsCluePropertyReportResultsDatasetInquirysHistory
            Get
                Return Me.inquirysHistoryField
            End Get
            Set
                Me.inquirysHistoryField = value
                Me.RaisePropertyChanged("InquirysHistory")
            End Set
        End Property

        Public Property AdditionalInformation() As AdditionalInformation
            Get
                Return Me.additionalInformationField
            End Get
            Set
                Me.additionalInformationField = value
                Me.RaisePropertyChanged("AdditionalInformation")
            End Set
        End Property

        ''' <summary>
        ''' With no item name given, each entry's element is named after its type, AttachedProduct.
        ''' The same rule names the ConsumerStatement entries in the next property.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property AttachedProducts() As AttachedProduct()
            Get
                Return Me.attachedProductsField
            End Get
            Set
                Me.attachedProductsField = value
                Me.RaisePropertyChanged("AttachedProducts")
            End Set
        End Property

        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property ConsumerStatements() As ConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper as in the other classes. Each class keeps its own copy because
        ''' the classes here share no base type.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
