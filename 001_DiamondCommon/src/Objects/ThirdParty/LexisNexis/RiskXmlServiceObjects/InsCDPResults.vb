' Defines XML-serializable data classes that carry a combined result section. InsCDPResults holds
' an array of vehicle identification results and driver discovery, firmographics and workers-comp
' blocks, and those blocks hold SIC code entries, discovered drivers and a time-of-report value.
' XmlSerializer reads or writes the whole tree in one pass, mapping each public property to a
' child element of the same name in the shared XML namespace. Every setter stores its value and
' then raises PropertyChanged with the property's name. Value-type members are paired with
' Specified flags that decide whether their element appears, while reference members are left out
' when Nothing.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

''' <summary>
''' Serializable lets runtime serializers copy the fields, and DebuggerStepThrough makes the
''' debugger step over these accessors. XmlType puts the type's elements in the shared namespace.
''' Every class here carries the same namespace, so changing it on one class and not the others
''' would put that class's elements in a different namespace from the rest.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsCDPSicCode
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' XmlSerializer works through the public properties, not these private fields, so any
    ''' conversion added to a setter also runs while a document is read.
    ''' </summary>
    Private sicField As String

    Private descriptionField As String

    Public Property Sic() As String
        Get
            Return Me.sicField
        End Get
        Set(value As String)
            ' The field is assigned before the event fires, so a handler that reads Sic back sees
            ' the new value. No equality check is made, so assigning the same string again still
            ' raises the event.
            Me.sicField = value
            Me.RaisePropertyChanged("Sic")
        End Set
    End Property

    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(value As String)
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    ''' <summary>
    ''' The event is declared through Implements, so a binding client that subscribes through
    ''' INotifyPropertyChanged gets the same notifications as a direct VB handler.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so objects filled by the
        ' deserializer with no listeners set their properties without error. The name passed must
        ' match the property name exactly, or binding clients cannot match the notice to a member.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Business profile block. Most members are text passed through as received, and the two counts are
''' integers with presence flags. The industry codes sit in fixed numbered slots, six SIC and five
''' NAIC, each written as its own element named after its property.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsCDPFirmographics
    Implements System.ComponentModel.INotifyPropertyChanged

    Private statusField As String

    Private businessIdentityField As InsBusinessIdentity

    Private companyNameField As String

    ''' <summary>
    ''' Holds 0 until set. Because 0 is also a possible year value, the paired flag, not this value,
    ''' tells whether the element was present.
    ''' </summary>
    Private yearStartField As Integer

    Private yearStartFieldSpecified As Boolean

    Private numEmployeesField As Integer

    Private numEmployeesFieldSpecified As Boolean

    ''' <summary>
    ''' Kept as text, so the serializer does no numeric parsing or range check, and any format in
    ''' the response survives unchanged.
    ''' </summary>
    Private annualSalesField As String

    Private sicCodes1Field As InsCDPSicCode

    Private sicCodes2Field As InsCDPSicCode

    Private sicCodes3Field As InsCDPSicCode

    Private sicCodes4Field As InsCDPSicCode

    Private sicCodes5Field As InsCDPSicCode

    Private sicCodes6Field As InsCDPSicCode

    Private nAICCodes1Field As InsCDPNAICCode

    Private nAICCodes2Field As InsCDPNAICCode

    Private nAICCodes3Field As InsCDPNAICCode

    Private nAICCodes4Field As InsCDPNAICCode

    Private nAICCodes5Field As InsCDPNAICCode

    Private legalEntityField As String

    Private executiveNameField As Name

    Private executiveTitleField As String

    Private dBAField As String

    ''' <summary>
    ''' Kept as a string rather than a Boolean, so whatever flag text the response uses is passed
    ''' through without conversion.
    ''' </summary>
    Private homeBasedBusinessField As String

    Private phoneField As String

    Private uRLField As String

    Private fEINField As String

    Private landUseField As String

    Private establishmentTypeField As String

    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set(value As String)
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property

    Public Property BusinessIdentity() As InsBusinessIdentity
        Get
            Return Me.businessIdentityField
        End Get
        Set(value As InsBusinessIdentity)
            Me.businessIdentityField = value
            Me.RaisePropertyChanged("BusinessIdentity")
        End Set
    End Property

    Public Property CompanyName() As String
        Get
            Return Me.companyNameField
        End Get
        Set(value As String)
            Me.companyNameField = value
            Me.RaisePropertyChanged("CompanyName")
        End Set
    End Property

    Public Property YearStart() As Integer
        Get
            Return Me.yearStartField
        End Get
        Set(value As Integer)
            Me.yearStartField = value
            Me.RaisePropertyChanged("YearStart")
        End Set
    End Property

    ''' <summary>
    ''' XmlSerializer treats a Boolean property named after another property plus Specified as that
    ''' property's presence flag. On writing it emits YearStart only when the flag is True, and on
    ''' reading it sets the flag True when the element is present. For example, YearStart = 1998
    ''' with YearStartSpecified False produces no YearStart element at all, so code that fills this
    ''' object must set both.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property YearStartSpecified() As Boolean
        Get
            Return Me.yearStartFieldSpecified
        End Get
        Set(value As Boolean)
            Me.yearStartFieldSpecified = value
            Me.RaisePropertyChanged("YearStartSpecified")
        End Set
    End Property

    Public Property NumEmployees() As Integer
        Get
            Return Me.numEmployeesField
        End Get
        Set(value As Integer)
            Me.numEmployeesField = value
            Me.RaisePropertyChanged("NumEmployees")
        End Set
    End Property

    ''' <summary>
    ''' This flag pairs with NumEmployees the same way. A NumEmployees of 0 is meaningful only when
    ''' this flag is True; otherwise 0 is just the Integer default for an absent element.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property NumEmployeesSpecified() As Boolean
        Get
            Return Me.numEmployeesFieldSpecified
        End Get
        Set(value As Boolean)
            Me.numEmployeesFieldSpecified = value
            Me.RaisePropertyChanged("NumEmployeesSpecified")
        End Set
    End Property

    Public Property AnnualSales() As String
        Get
            Return Me.annualSalesField
        End Get
        Set(value As String)
            Me.annualSalesField = value
            Me.RaisePropertyChanged("AnnualSales")
        End Set
    End Property

    ''' <summary>
    ''' Reference-typed slots need no Specified flag: a slot left as Nothing is omitted on writing
    ''' and stays Nothing when its element is absent on reading. Slots are independent, so SicCodes3
    ''' can be set while SicCodes2 is Nothing, and code that collects the codes must test each slot.
    ''' </summary>
    Public Property SicCodes1() As InsCDPSicCode
        Get
            Return Me.sicCodes1Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes1Field = value
            Me.RaisePropertyChanged("SicCodes1")
        End Set
    End Property

    Public Property SicCodes2() As InsCDPSicCode
        Get
            Return Me.sicCodes2Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes2Field = value
            Me.RaisePropertyChanged("SicCodes2")
        End Set
    End Property

    Public Property SicCodes3() As InsCDPSicCode
        Get
            Return Me.sicCodes3Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes3Field = value
            Me.RaisePropertyChanged("SicCodes3")
        End Set
    End Property

    Public Property SicCodes4() As InsCDPSicCode
        Get
            Return Me.sicCodes4Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes4Field = value
            Me.RaisePropertyChanged("SicCodes4")
        End Set
    End Property

    Public Property SicCodes5() As InsCDPSicCode
        Get
            Return Me.sicCodes5Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes5Field = value
            Me.RaisePropertyChanged("SicCodes5")
        End Set
    End Property

    Public Property SicCodes6() As InsCDPSicCode
        Get
            Return Me.sicCodes6Field
        End Get
        Set(value As InsCDPSicCode)
            Me.sicCodes6Field = value
            Me.RaisePropertyChanged("SicCodes6")
        End Set
    End Property

    ''' <summary>
    ''' Adding a code slot takes a new field and property pair, because element names come from
    ''' property names and there is no array to grow.
    ''' </summary>
    Public Property NAICCodes1() As InsCDPNAICCode
        Get
            Return Me.nAICCodes1Field
        End Get
        Set(value As InsCDPNAICCode)
            Me.nAICCodes1Field = value
            Me.RaisePropertyChanged("NAICCodes1")
        End Set
    End Property

    Public Property NAICCodes2() As InsCDPNAICCode
        Get
            Return Me.nAICCodes2Field
        End Get
        Set(value As InsCDPNAICCode)
            Me.nAICCodes2Field = value
            Me.RaisePropertyChanged("NAICCodes2")
        End Set
    End Property

    Public Property NAICCodes3() As InsCDPNAICCode
        Get
            Return Me.nAICCodes3Field
        End Get
        Set(value As InsCDPNAICCode)
            Me.nAICCodes3Field = value
            Me.RaisePropertyChanged("NAICCodes3")
        End Set
    End Property

    Public Property NAICCodes4() As InsCDPNAICCode
        Get
            Return Me.nAICCodes4Field
        End Get
        Set(value As InsCDPNAICCode)
            Me.nAICCodes4Field = value
            Me.RaisePropertyChanged("NAICCodes4")
        End Set
    End Property

    Public Property NAICCodes5() As InsCDPNAICCode
        Get
            Return Me.nAICCodes5Field
        End Get
        Set(value As InsCDPNAICCode)
            Me.nAICCodes5Field = value
            Me.RaisePropertyChanged("NAICCodes5")
        End Set
    End Property

    Public Property LegalEntity() As String
        Get
            Return Me.legalEntityField
        End Get
        Set(value As String)
            Me.legalEntityField = value
            Me.RaisePropertyChanged("LegalEntity")
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new Name object raises ExecutiveName here. Changing a member of the existing
    ''' Name raises nothing on this class, because the class does not subscribe to it.
    ''' </summary>
    Public Property ExecutiveName() As Name
        Get
            Return Me.executiveNameField
        End Get
        Set(value As Name)
            Me.executiveNameField = value
            Me.RaisePropertyChanged("ExecutiveName")
        End Set
    End Property

    Public Property ExecutiveTitle() As String
        Get
            Return Me.executiveTitleField
        End Get
        Set(value As String)
            Me.executiveTitleField = value
            Me.RaisePropertyChanged("ExecutiveTitle")
        End Set
    End Property

    Public Property DBA() As String
        Get
            Return Me.dBAField
        End Get
        Set(value As String)
            Me.dBAField = value
            Me.RaisePropertyChanged("DBA")
        End Set
    End Property

    Public Property HomeBasedBusiness() As String
        Get
            Return Me.homeBasedBusinessField
        End Get
        Set(value As String)
            Me.homeBasedBusinessField = value
            Me.RaisePropertyChanged("HomeBasedBusiness")
        End Set
    End Property

    Public Property Phone() As String
        Get
            Return Me.phoneField
        End Get
        Set(value As String)
            Me.phoneField = value
            Me.RaisePropertyChanged("Phone")
        End Set
    End Property

    Public Property URL() As String
        Get
            Return Me.uRLField
        End Get
        Set(value As String)
            Me.uRLField = value
            Me.RaisePropertyChanged("URL")
        End Set
    End Property

    Public Property FEIN() As String
        Get
            Return Me.fEINField
        End Get
        Set(value As String)
            Me.fEINField = value
            Me.RaisePropertyChanged("FEIN")
        End Set
    End Property

    Public Property LandUse() As String
        Get
            Return Me.landUseField
        End Get
        Set(value As String)
            Me.landUseField = value
            Me.RaisePropertyChanged("LandUse")
        End Set
    End Property

    Public Property EstablishmentType() As String
        Get
            Return Me.establishmentTypeField
        End Get
        Set(value As String)
            Me.establishmentTypeField = value
            Me.RaisePropertyChanged("EstablishmentType")
        End Set
    End Property

    ''' <summary>
    ''' Each class declares its own event and raiser with no shared base class, so any change to
    ''' notification behaviour has to be repeated in every class.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Driver discovery block: a processing status text, a total driver count kept as a string, and a
''' wrapped list of discovered drivers.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsCDPDriverDiscovery
    Implements System.ComponentModel.INotifyPropertyChanged

    Private dDProcessingStatusField As String

    Private totalDriversField As String

    ''' <summary>
    ''' The array is stored by reference. Replacing it raises DiscoveredDrivers, but writing into an
    ''' element of the existing array raises nothing.
    ''' </summary>
    Private discoveredDriversField() As ResultSubject

    Public Property DDProcessingStatus() As String
        Get
            Return Me.dDProcessingStatusField
        End Get
        Set(value As String)
            Me.dDProcessingStatusField = value
            Me.RaisePropertyChanged("DDProcessingStatus")
        End Set
    End Property

    ''' <summary>
    ''' The xs:integer schema type has no fixed size, so the serializer maps it to String. Callers
    ''' parse TotalDrivers themselves, and nothing here checks it against the length of
    ''' DiscoveredDrivers.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="integer")> _
    Public Property TotalDrivers() As String
        Get
            Return Me.totalDriversField
        End Get
        Set(value As String)
            Me.totalDriversField = value
            Me.RaisePropertyChanged("TotalDrivers")
        End Set
    End Property

    ''' <summary>
    ''' The list appears in XML as a DiscoveredDrivers wrapper with one DiscoveredDriver child per
    ''' entry. If the wrapper is missing, the property stays Nothing, so readers test for Nothing
    ''' before taking Length.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("DiscoveredDriver", IsNullable:=False)> _
    Public Property DiscoveredDrivers() As ResultSubject()
        Get
            Return Me.discoveredDriversField
        End Get
        Set(value As ResultSubject())
            Me.discoveredDriversField = value
            Me.RaisePropertyChanged("DiscoveredDrivers")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Top of this result tree. It groups the vehicle identification results with the driver discovery,
''' firmographics and workers-comp blocks, and any of these stays Nothing when the response lacks
''' it.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsCDPResults
    Implements System.ComponentModel.INotifyPropertyChanged

    Private vinServicesField() As InsVehicleIdentificationResult

    Private driverDiscoveryField As InsCDPDriverDiscovery

    Private firmographicsField As InsCDPFirmographics

    Private workersCompField As InsCDPWorkersComp

    ''' <summary>
    ''' Each array slot is written as a VinService element inside a VinServices wrapper, one vehicle
    ''' result per slot.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("VinService", IsNullable:=False)> _
    Public Property VinServices() As InsVehicleIdentificationResult()
        Get
            Return Me.vinServicesField
        End Get
        Set(value As InsVehicleIdentificationResult())
            Me.vinServicesField = value
            Me.RaisePropertyChanged("VinServices")
        End Set
    End Property

    ''' <summary>
    ''' Assigning a new block raises DriverDiscovery here. Later changes inside that block raise
    ''' events only on the block itself, since this class does not subscribe to its children.
    ''' </summary>
    Public Property DriverDiscovery() As InsCDPDriverDiscovery
        Get
            Return Me.driverDiscoveryField
        End Get
        Set(value As InsCDPDriverDiscovery)
            Me.driverDiscoveryField = value
            Me.RaisePropertyChanged("DriverDiscovery")
        End Set
    End Property

    Public Property Firmographics() As InsCDPFirmographics
        Get
            Return Me.firmographicsField
        End Get
        Set(value As InsCDPFirmographics)
            Me.firmographicsField = value
            Me.RaisePropertyChanged("Firmographics")
        End Set
    End Property

    Public Property WorkersComp() As InsCDPWorkersComp
        Get
            Return Me.workersCompField
        End Get
        Set(value As InsCDPWorkersComp)
            Me.workersCompField = value
            Me.RaisePropertyChanged("WorkersComp")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' One vehicle identification result. It holds report identifier texts, a time of report, a
''' processing status with its presence flag, a summary, wrapped messages, and the search and result
''' datasets.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsVehicleIdentificationResult
    Implements System.ComponentModel.INotifyPropertyChanged

    Private referenceNumberField As String

    Private reportCodeField As String

    Private reportTypeField As String

    Private reportUsageField As String

    Private reportDescriptionField As String

    Private productOrderedField As String

    Private timeOfReportField As Time

    Private vINAdditionalProductReportField As VINAdditionalProductReport

    ''' <summary>
    ''' An enum field is 0 until set, so Status alone cannot show that it is absent; StatusSpecified
    ''' carries that.
    ''' </summary>
    Private statusField As VINProcessingStatusEnum

    Private statusFieldSpecified As Boolean

    Private inquiryProcessingSummaryField As InsVehicleIdentificationReportSummary

    Private messagesField() As InsuranceReportMessage

    Private searchDataSetField As InsVINSearchDatasetType

    Private resultDataSetField As InsVINResultDatasetType

    Private transactionDetailsExField As TransactionDetailsEx

    Public Property ReferenceNumber() As String
        Get
            Return Me.referenceNumberField
        End Get
        Set(value As String)
            Me.referenceNumberField = value
            Me.RaisePropertyChanged("ReferenceNumber")
        End Set
    End Property

    Public Property ReportCode() As String
        Get
            Return Me.reportCodeField
        End Get
        Set(value As String)
            Me.reportCodeField = value
            Me.RaisePropertyChanged("ReportCode")
        End Set
    End Property

    Public Property ReportType() As String
        Get
            Return Me.reportTypeField
        End Get
        Set(value As String)
            Me.reportTypeField = value
            Me.RaisePropertyChanged("ReportType")
        End Set
    End Property

    Public Property ReportUsage() As String
        Get
            Return Me.reportUsageField
        End Get
        Set(value As String)
            Me.reportUsageField = value
            Me.RaisePropertyChanged("ReportUsage")
        End Set
    End Property

    Public Property ReportDescription() As String
        Get
            Return Me.reportDescriptionField
        End Get
        Set(value As String)
            Me.reportDescriptionField = value
            Me.RaisePropertyChanged("ReportDescription")
        End Set
    End Property

    Public Property ProductOrdered() As String
        Get
            Return Me.productOrderedField
        End Get
        Set(value As String)
            Me.productOrderedField = value
            Me.RaisePropertyChanged("ProductOrdered")
        End Set
    End Property

    ''' <summary>
    ''' The time arrives as a structured object of separate optional parts, not a DateTime, so
    ''' turning it into a clock value is left to the caller.
    ''' </summary>
    Public Property TimeOfReport() As Time
        Get
            Return Me.timeOfReportField
        End Get
        Set(value As Time)
            Me.timeOfReportField = value
            Me.RaisePropertyChanged("TimeOfReport")
        End Set
    End Property

    Public Property VINAdditionalProductReport() As VINAdditionalProductReport
        Get
            Return Me.vINAdditionalProductReportField
        End Get
        Set(value As VINAdditionalProductReport)
            Me.vINAdditionalProductReportField = value
            Me.RaisePropertyChanged("VINAdditionalProductReport")
        End Set
    End Property

    Public Property Status() As VINProcessingStatusEnum
        Get
            Return Me.statusField
        End Get
        Set(value As VINProcessingStatusEnum)
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property

    ''' <summary>
    ''' Set this True before serializing or Status is left out. After reading, False means the
    ''' response had no Status element, and the Status value is only the default.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property StatusSpecified() As Boolean
        Get
            Return Me.statusFieldSpecified
        End Get
        Set(value As Boolean)
            Me.statusFieldSpecified = value
            Me.RaisePropertyChanged("StatusSpecified")
        End Set
    End Property

    Public Property InquiryProcessingSummary() As InsVehicleIdentificationReportSummary
        Get
            Return Me.inquiryProcessingSummaryField
        End Get
        Set(value As InsVehicleIdentificationReportSummary)
            Me.inquiryProcessingSummaryField = value
            Me.RaisePropertyChanged("InquiryProcessingSummary")
        End Set
    End Property

    ''' <summary>
    ''' Messages arrive inside a Messages wrapper with one Message child each. As with the other
    ''' wrapped arrays, a missing wrapper leaves this Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)> _
    Public Property Messages() As InsuranceReportMessage()
        Get
            Return Me.messagesField
        End Get
        Set(value As InsuranceReportMessage())
            Me.messagesField = value
            Me.RaisePropertyChanged("Messages")
        End Set
    End Property

    Public Property SearchDataSet() As InsVINSearchDatasetType
        Get
            Return Me.searchDataSetField
        End Get
        Set(value As InsVINSearchDatasetType)
            Me.searchDataSetField = value
            Me.RaisePropertyChanged("SearchDataSet")
        End Set
    End Property

    Public Property ResultDataSet() As InsVINResultDatasetType
        Get
            Return Me.resultDataSetField
        End Get
        Set(value As InsVINResultDatasetType)
            Me.resultDataSetField = value
            Me.RaisePropertyChanged("ResultDataSet")
        End Set
    End Property

    Public Property TransactionDetailsEx() As TransactionDetailsEx
        Get
            Return Me.transactionDetailsExField
        End Get
        Set(value As TransactionDetailsEx)
            Me.transactionDetailsExField = value
            Me.RaisePropertyChanged("TransactionDetailsEx")
        End Set
    End Property

    ''' <summary>
    ''' The notification contract matches the other classes: one event per assignment, carrying the
    ''' property name as the setter passes it.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Time of day split into hour, minute, second and millisecond parts, each optional through its own
''' Specified flag.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class Time
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Short holds any value from -32768 to 32767, and no setter checks range, so an hour of 25 or
    ''' a negative minute is stored and serialized as given.
    ''' </summary>
    Private hour24Field As Short

    Private hour24FieldSpecified As Boolean

    Private minuteField As Short

    Private minuteFieldSpecified As Boolean

    Private secondField As Short

    Private secondFieldSpecified As Boolean

    Private milliSecondsField As Short

    Private milliSecondsFieldSpecified As Boolean

    Public Property Hour24() As Short
        Get
            Return Me.hour24Field
        End Get
        Set(value As Short)
            Me.hour24Field = value
            Me.RaisePropertyChanged("Hour24")
        End Set
    End Property

    ''' <summary>
    ''' Midnight shows why the flag is needed. Hour24 = 0 with Hour24Specified True writes an Hour24
    ''' element of 0, while the same 0 with the flag False writes nothing.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property Hour24Specified() As Boolean
        Get
            Return Me.hour24FieldSpecified
        End Get
        Set(value As Boolean)
            Me.hour24FieldSpecified = value
            Me.RaisePropertyChanged("Hour24Specified")
        End Set
    End Property

    Public Property Minute() As Short
        Get
            Return Me.minuteField
        End Get
        Set(value As Short)
            Me.minuteField = value
            Me.RaisePropertyChanged("Minute")
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property MinuteSpecified() As Boolean
        Get
            Return Me.minuteFieldSpecified
        End Get
        Set(value As Boolean)
            Me.minuteFieldSpecified = value
            Me.RaisePropertyChanged("MinuteSpecified")
        End Set
    End Property

    Public Property Second() As Short
        Get
            Return Me.secondField
        End Get
        Set(value As Short)
            Me.secondField = value
            Me.RaisePropertyChanged("Second")
        End Set
    End Property

    <XmlIgnoreAttribute()> _
    Public Property SecondSpecified() As Boolean
        Get
            Return Me.secondFieldSpecified
        End Get
        Set(value As Boolean)
            Me.secondFieldSpecified = value
            Me.RaisePropertyChanged("SecondSpecified")
        End Set
    End Property

    Public Property MilliSeconds() As Short
        Get
            Return Me.milliSecondsField
        End Get
        Set(value As Short)
            Me.milliSecondsField = value
            Me.RaisePropertyChanged("MilliSeconds")
        End Set
    End Property

    ''' <summary>
    ''' A reader combining the parts must check each flag separately. For example, a time with hour
    ''' and minute set but SecondSpecified False has a Second of 0 that was never received.
    ''' </summary>
    <XmlIgnoreAttribute()> _
    Public Property MilliSecondsSpecified() As Boolean
        Get
            Return Me.milliSecondsFieldSpecified
        End Get
        Set(value As Boolean)
            Me.milliSecondsFieldSpecified = value
            Me.RaisePropertyChanged("MilliSecondsSpecified")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, so only this class and derived classes can raise the event; outside code can only
    ''' subscribe.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
