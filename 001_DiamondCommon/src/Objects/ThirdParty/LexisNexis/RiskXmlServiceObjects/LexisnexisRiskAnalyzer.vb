' Defines data classes that XmlSerializer maps to and from a business credit response in the
' namespace named on each class's XmlType attribute. InsCCDataProvider is the outer record. It
' holds an array of BusinessCreditInfoType entries, and each entry groups a VendorInfoType, a
' BusinessSummaryType, a BusinessCreditSummaryType and further detail objects, with InsCCRangeType
' used for range values. Every class follows one pattern: a private backing field per value, and a
' public property whose setter stores the value and then raises PropertyChanged through a
' protected RaisePropertyChanged helper. Order numbers on the XML attributes fix the element
' sequence. The classes hold no logic beyond this, so parsing, checking and converting the text
' values is left to callers.
Imports System.ComponentModel
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
#Region "BusinessCreditInfoType"
''' <summary>
''' One credit file entry with five child elements in the order 0 to 4: vendor identifiers, business
''' profile, summary flags, then the detail and supplemental sections. Any of the five can be
''' Nothing. XmlSerializer then omits that element on write, and a missing element on read leaves
''' the property Nothing, so readers must check each section before use. DebuggerStepThrough makes
''' the debugger step over these accessors rather than into them.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class BusinessCreditInfoType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Backing fields hold the values directly. XmlSerializer ignores private fields and works
    ''' through the public properties, so every read and write during serialization passes through
    ''' the getters and setters below.
    ''' </summary>
    Private vendorInfoField As VendorInfoType
    
    Private businessSummaryField As BusinessSummaryType
    
    Private businessCreditSummaryField As BusinessCreditSummaryType
    
    Private businessCreditDetailsField As BusinessCreditDetailsType
    
    Private businessCreditSupplementalField As BusinessCreditSupplementalType
    
    ''' <summary>
    ''' Once one element member of a class carries an Order, XmlSerializer requires every element
    ''' member of that class to carry one. A property added here therefore needs the next unused
    ''' number (5), or building the serializer fails.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property VendorInfo() As VendorInfoType
        Get
            Return Me.vendorInfoField
        End Get
        Set
            ' The field is assigned before the notification, so a handler that reads the property
            ' back sees the new value. The event fires on every set, even when the value is
            ' unchanged, and that includes the sets XmlSerializer makes while reading a document.
            Me.vendorInfoField = value
            Me.RaisePropertyChanged("VendorInfo")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property BusinessSummary() As BusinessSummaryType
        Get
            Return Me.businessSummaryField
        End Get
        Set
            Me.businessSummaryField = value
            Me.RaisePropertyChanged("BusinessSummary")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BusinessCreditSummary() As BusinessCreditSummaryType
        Get
            Return Me.businessCreditSummaryField
        End Get
        Set
            Me.businessCreditSummaryField = value
            Me.RaisePropertyChanged("BusinessCreditSummary")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property BusinessCreditDetails() As BusinessCreditDetailsType
        Get
            Return Me.businessCreditDetailsField
        End Get
        Set
            Me.businessCreditDetailsField = value
            Me.RaisePropertyChanged("BusinessCreditDetails")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property BusinessCreditSupplemental() As BusinessCreditSupplementalType
        Get
            Return Me.businessCreditSupplementalField
        End Get
        Set
            Me.businessCreditSupplementalField = value
            Me.RaisePropertyChanged("BusinessCreditSupplemental")
        End Set
    End Property
    
    ''' <summary>
    ''' The event is not written to XML, since XmlSerializer only maps public fields and properties.
    ''' VB keeps the subscribers in the hidden PropertyChangedEvent field that RaisePropertyChanged
    ''' reads.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged with the given name exactly as passed, so the string must match the
    ''' property's spelling for bound listeners to react.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The delegate is copied to a local first, so a handler removed on another thread between
        ' the check and the call cannot turn the invocation into a call on Nothing.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the event field is Nothing, and the set completes without notifying
        ' anyone.
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

#Region "BusinessCreditSummaryType"
''' <summary>
''' Summary flags for the business: a commercial score object at position 0, followed by six
''' indicator strings at positions 1 to 6.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class BusinessCreditSummaryType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The score object is written first in the element sequence, before all six indicators.
    ''' </summary>
    Private commercialCreditScoreSummaryField As CommercialCreditScoreType
    
    ''' <summary>
    ''' Indicators are kept as raw text from the response. No set of allowed values is enforced
    ''' here, so comparing against expected codes is up to the caller.
    ''' </summary>
    Private bankruptcyIndicatorField As String
    
    Private collectionsIndicatorField As String
    
    Private judgmentsIndicatorField As String
    
    Private liensIndicatorField As String
    
    Private uCCFilingsIndicatorField As String
    
    Private suitsIndicatorField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property CommercialCreditScoreSummary() As CommercialCreditScoreType
        Get
            Return Me.commercialCreditScoreSummaryField
        End Get
        Set
            Me.commercialCreditScoreSummaryField = value
            Me.RaisePropertyChanged("CommercialCreditScoreSummary")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property BankruptcyIndicator() As String
        Get
            Return Me.bankruptcyIndicatorField
        End Get
        Set
            Me.bankruptcyIndicatorField = value
            Me.RaisePropertyChanged("BankruptcyIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property CollectionsIndicator() As String
        Get
            Return Me.collectionsIndicatorField
        End Get
        Set
            Me.collectionsIndicatorField = value
            Me.RaisePropertyChanged("CollectionsIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property JudgmentsIndicator() As String
        Get
            Return Me.judgmentsIndicatorField
        End Get
        Set
            Me.judgmentsIndicatorField = value
            Me.RaisePropertyChanged("JudgmentsIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property LiensIndicator() As String
        Get
            Return Me.liensIndicatorField
        End Get
        Set
            Me.liensIndicatorField = value
            Me.RaisePropertyChanged("LiensIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property UCCFilingsIndicator() As String
        Get
            Return Me.uCCFilingsIndicatorField
        End Get
        Set
            Me.uCCFilingsIndicatorField = value
            Me.RaisePropertyChanged("UCCFilingsIndicator")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SuitsIndicator() As String
        Get
            Return Me.suitsIndicatorField
        End Get
        Set
            Me.suitsIndicatorField = value
            Me.RaisePropertyChanged("SuitsIndicator")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class carries its own copy of this helper because the event is declared per class. It
    ''' behaves the same as in BusinessCreditInfoType.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

#Region "BusinessSummaryType"
''' <summary>
''' Profile of the business as reported: names, address, phone, identifiers, industry codes,
''' personnel titles, age, size and structure. These are eighteen ordered elements numbered 0 to 17.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class BusinessSummaryType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private businessNameField As String
    
    Private businessDbaNameField As String
    
    ''' <summary>
    ''' BusinessAddress here and VendorAddress in VendorInfoType share the AddressType element type,
    ''' so a change to that type affects both.
    ''' </summary>
    Private businessAddressField As AddressType
    
    Private businessPhoneField As String
    
    Private federalEmployerIdField As String
    
    Private sICCodeField As String
    
    Private sICCodeDescriptionField As String
    
    ''' <summary>
    ''' The array is exposed by reference. Changing an element in place does not raise
    ''' PropertyChanged; only assigning a new array does.
    ''' </summary>
    Private keyPersonnnelTitleField As String()
    
    Private yearStartedField As String
    
    Private yearInBusinessField As String
    
    Private yearsInBusinessRangeField As InsCCRangeType
    
    Private numberOfEmployeesField As String
    
    Private numberOfEmployeesRangeField As InsCCRangeType
    
    Private annualSalesField As String
    
    Private annualSalesRangeField As InsCCRangeType
    
    Private primaryNaicsCodeField As String
    
    Private legalStructureField As String
    
    Private firmOwnershipTypeField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property BusinessName() As String
        Get
            Return Me.businessNameField
        End Get
        Set
            Me.businessNameField = value
            Me.RaisePropertyChanged("BusinessName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property BusinessDbaName() As String
        Get
            Return Me.businessDbaNameField
        End Get
        Set
            Me.businessDbaNameField = value
            Me.RaisePropertyChanged("BusinessDbaName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property BusinessAddress() As AddressType
        Get
            Return Me.businessAddressField
        End Get
        Set
            Me.businessAddressField = value
            Me.RaisePropertyChanged("BusinessAddress")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property BusinessPhone() As String
        Get
            Return Me.businessPhoneField
        End Get
        Set
            Me.businessPhoneField = value
            Me.RaisePropertyChanged("BusinessPhone")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property FederalEmployerId() As String
        Get
            Return Me.federalEmployerIdField
        End Get
        Set
            Me.federalEmployerIdField = value
            Me.RaisePropertyChanged("FederalEmployerId")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property SICCode() As String
        Get
            Return Me.sICCodeField
        End Get
        Set
            Me.sICCodeField = value
            Me.RaisePropertyChanged("SICCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SICCodeDescription() As String
        Get
            Return Me.sICCodeDescriptionField
        End Get
        Set
            Me.sICCodeDescriptionField = value
            Me.RaisePropertyChanged("SICCodeDescription")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlArray makes KeyPersonnnelTitle a wrapper element, and XmlArrayItem gives each child the
    ''' same name. Two titles are written as one KeyPersonnnelTitle element holding two
    ''' KeyPersonnnelTitle children. IsNullable false means Nothing entries are skipped rather than
    ''' written as nil elements. A Nothing array omits the wrapper, while a zero-length array writes
    ''' it empty.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
     System.Xml.Serialization.XmlArrayItemAttribute("KeyPersonnnelTitle", IsNullable:=false)>  _
    Public Property KeyPersonnnelTitle() As String()
        Get
            Return Me.keyPersonnnelTitleField
        End Get
        Set
            Me.keyPersonnnelTitleField = value
            Me.RaisePropertyChanged("KeyPersonnnelTitle")
        End Set
    End Property
    
    ''' <summary>
    ''' Year, count and sales values are strings, so a blank or non-numeric value from the service
    ''' deserializes without error. Any numeric use needs the caller to parse the value and handle
    ''' failure.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property YearStarted() As String
        Get
            Return Me.yearStartedField
        End Get
        Set
            Me.yearStartedField = value
            Me.RaisePropertyChanged("YearStarted")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
    Public Property YearInBusiness() As String
        Get
            Return Me.yearInBusinessField
        End Get
        Set
            Me.yearInBusinessField = value
            Me.RaisePropertyChanged("YearInBusiness")
        End Set
    End Property
    
    ''' <summary>
    ''' Each exact value is paired with an InsCCRangeType at the next Order, for example
    ''' YearInBusiness at 9 and YearsInBusinessRange at 10. Both are independent references, so
    ''' either may be present without the other.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
    Public Property YearsInBusinessRange() As InsCCRangeType
        Get
            Return Me.yearsInBusinessRangeField
        End Get
        Set
            Me.yearsInBusinessRangeField = value
            Me.RaisePropertyChanged("YearsInBusinessRange")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
    Public Property NumberOfEmployees() As String
        Get
            Return Me.numberOfEmployeesField
        End Get
        Set
            Me.numberOfEmployeesField = value
            Me.RaisePropertyChanged("NumberOfEmployees")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
    Public Property NumberOfEmployeesRange() As InsCCRangeType
        Get
            Return Me.numberOfEmployeesRangeField
        End Get
        Set
            Me.numberOfEmployeesRangeField = value
            Me.RaisePropertyChanged("NumberOfEmployeesRange")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=13)>  _
    Public Property AnnualSales() As String
        Get
            Return Me.annualSalesField
        End Get
        Set
            Me.annualSalesField = value
            Me.RaisePropertyChanged("AnnualSales")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=14)>  _
    Public Property AnnualSalesRange() As InsCCRangeType
        Get
            Return Me.annualSalesRangeField
        End Get
        Set
            Me.annualSalesRangeField = value
            Me.RaisePropertyChanged("AnnualSalesRange")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=15)>  _
    Public Property PrimaryNaicsCode() As String
        Get
            Return Me.primaryNaicsCodeField
        End Get
        Set
            Me.primaryNaicsCodeField = value
            Me.RaisePropertyChanged("PrimaryNaicsCode")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=16)>  _
    Public Property LegalStructure() As String
        Get
            Return Me.legalStructureField
        End Get
        Set
            Me.legalStructureField = value
            Me.RaisePropertyChanged("LegalStructure")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=17)>  _
    Public Property FirmOwnershipType() As String
        Get
            Return Me.firmOwnershipTypeField
        End Get
        Set
            Me.firmOwnershipTypeField = value
            Me.RaisePropertyChanged("FirmOwnershipType")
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
#End Region

#Region "InsCCDataProvider"
''' <summary>
''' Outer record for one provider's result: an Id, an inquiry number, a status text and the list of
''' credit file entries, in that element order.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsCCDataProvider
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private idField As String
    
    Private dataProviderInquiryNumberField As String
    
    Private statusField As String
    
    ''' <summary>
    ''' Stays Nothing until it is assigned, either by a caller or by XmlSerializer when the wrapper
    ''' element is present in the document.
    ''' </summary>
    Private commercialNationalCreditFileField As BusinessCreditInfoType()
    
    ''' <summary>
    ''' DataType ID maps the string to the XML Schema ID type rather than plain text, so the value
    ''' is expected to follow XML name rules. For example, a value starting with a digit does not
    ''' fit that type.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(DataType:="ID", Order:=0)>  _
    Public Property Id() As String
        Get
            Return Me.idField
        End Get
        Set
            Me.idField = value
            Me.RaisePropertyChanged("Id")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property DataProviderInquiryNumber() As String
        Get
            Return Me.dataProviderInquiryNumberField
        End Get
        Set
            Me.dataProviderInquiryNumberField = value
            Me.RaisePropertyChanged("DataProviderInquiryNumber")
        End Set
    End Property
    
    ''' <summary>
    ''' Status is plain text. Nothing in this class ties it to whether CommercialNationalCreditFile
    ''' has entries, so callers need to check both.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Status() As String
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            Me.RaisePropertyChanged("Status")
        End Set
    End Property
    
    ''' <summary>
    ''' Entries are wrapped: three entries serialize as one CommercialNationalCreditFile element
    ''' holding three BusinessCreditInfo children. Nothing entries are skipped because IsNullable is
    ''' false. A Nothing array drops the wrapper, so an empty wrapper reads back as a zero-length
    ''' array and a missing one reads back as Nothing.
    ''' </summary>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=3),  _
     System.Xml.Serialization.XmlArrayItemAttribute("BusinessCreditInfo", IsNullable:=false)>  _
    Public Property CommercialNationalCreditFile() As BusinessCreditInfoType()
        Get
            Return Me.commercialNationalCreditFileField
        End Get
        Set
            Me.commercialNationalCreditFileField = value
            Me.RaisePropertyChanged("CommercialNationalCreditFile")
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
#End Region

#Region "InsCCRangeType"
''' <summary>
''' Pair of range bounds that the business summary uses for years in business, employee count and
''' annual sales.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsCCRangeType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private minField As String
    
    Private maxField As String
    
    ''' <summary>
    ''' Min and Max are strings, with no check that either is numeric or that Min is at most Max.
    ''' Either bound may be Nothing; its element is then omitted on write, and the other bound is
    ''' still written.
    ''' </summary>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Min() As String
        Get
            Return Me.minField
        End Get
        Set
            Me.minField = value
            Me.RaisePropertyChanged("Min")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Max() As String
        Get
            Return Me.maxField
        End Get
        Set
            Me.maxField = value
            Me.RaisePropertyChanged("Max")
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
#End Region

#Region "VendorInfoType"
''' <summary>
''' Identifiers and contact details for the source of the credit data, as elements 0 to 8: inquiry
''' and file numbers, Duns numbers and name, the SBFE inquiry number, an address and a phone.
''' VendorSource is carried as an XML attribute instead.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class VendorInfoType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private experianInquiryNumberField As String
    
    Private experianFileNumberField As String
    
    Private dunsNumberInquiryField As String
    
    Private dunsNumberHQField As String
    
    Private ultimateDomesticDunsNumberField As String
    
    Private ultimateDomesticDunsNameField As String
    
    Private sBFEInquiryNumberField As String
    
    Private vendorAddressField As AddressType
    
    Private vendorPhoneField As String
    
    Private vendorSourceField As String
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ExperianInquiryNumber() As String
        Get
            Return Me.experianInquiryNumberField
        End Get
        Set
            Me.experianInquiryNumberField = value
            Me.RaisePropertyChanged("ExperianInquiryNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property ExperianFileNumber() As String
        Get
            Return Me.experianFileNumberField
        End Get
        Set
            Me.experianFileNumberField = value
            Me.RaisePropertyChanged("ExperianFileNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property DunsNumberInquiry() As String
        Get
            Return Me.dunsNumberInquiryField
        End Get
        Set
            Me.dunsNumberInquiryField = value
            Me.RaisePropertyChanged("DunsNumberInquiry")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property DunsNumberHQ() As String
        Get
            Return Me.dunsNumberHQField
        End Get
        Set
            Me.dunsNumberHQField = value
            Me.RaisePropertyChanged("DunsNumberHQ")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
    Public Property UltimateDomesticDunsNumber() As String
        Get
            Return Me.ultimateDomesticDunsNumberField
        End Get
        Set
            Me.ultimateDomesticDunsNumberField = value
            Me.RaisePropertyChanged("UltimateDomesticDunsNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
    Public Property UltimateDomesticDunsName() As String
        Get
            Return Me.ultimateDomesticDunsNameField
        End Get
        Set
            Me.ultimateDomesticDunsNameField = value
            Me.RaisePropertyChanged("UltimateDomesticDunsName")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
    Public Property SBFEInquiryNumber() As String
        Get
            Return Me.sBFEInquiryNumberField
        End Get
        Set
            Me.sBFEInquiryNumberField = value
            Me.RaisePropertyChanged("SBFEInquiryNumber")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
    Public Property VendorAddress() As AddressType
        Get
            Return Me.vendorAddressField
        End Get
        Set
            Me.vendorAddressField = value
            Me.RaisePropertyChanged("VendorAddress")
        End Set
    End Property
    
    <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
    Public Property VendorPhone() As String
        Get
            Return Me.vendorPhoneField
        End Get
        Set
            Me.vendorPhoneField = value
            Me.RaisePropertyChanged("VendorPhone")
        End Set
    End Property
    
    ''' <summary>
    ''' XmlAttribute makes VendorSource an attribute on the VendorInfo element instead of a child
    ''' element. Attributes take no Order and sit outside the element sequence, so the 0 to 8
    ''' numbering of the other members is unaffected. A Nothing value omits the attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlAttributeAttribute()>  _
    Public Property VendorSource() As String
        Get
            Return Me.vendorSourceField
        End Get
        Set
            Me.vendorSourceField = value
            Me.RaisePropertyChanged("VendorSource")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Same notification helper as in the other classes. The name passed by each setter must match
    ''' its property's name exactly.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
#End Region

End Namespace
