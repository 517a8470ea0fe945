' Defines the XmlSerializer classes for a claims datafill result and for building permit
' contractor and permit response records, all bound to one XML type namespace. A result nests a
' summary, whose subject data carries wrapped message and policy arrays, beside dataset,
' developed-data and report members. Every class keeps each value in a private backing field, and
' every property setter stores the value and then raises PropertyChanged with the property's name
' through that class's own protected RaisePropertyChanged. The serializer fills an object through
' these same setters, so notifications also fire while a document is being read. No class
' validates, copies or compares what it is given.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

''' <summary>
''' Root of the claims datafill payload. Its four members are written as child elements in Order 0
''' to 3. Once any member of a type sets Order, XmlSerializer requires every serialized member of
''' that type to set one, so a new property here needs an Order too, and renumbering changes the
''' element sequence the XML must follow.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsClaimsDatafillResult
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Backing fields start as Nothing. XmlSerializer omits a Nothing reference member on output,
    ''' so an unfilled section produces no element at all. When an element is absent on input, its
    ''' field stays Nothing after reading, so callers must check before dereferencing.
    ''' </summary>
    Private summaryField As CDFSummaryType
    Private claimsDatafillDataSetField As ClaimsDatafillDataSetType
    Private additionalDevelopedDataField As AdditionalDevelopedDataType
    Private formattedReportField As FormattedReportInfo

    ''' <summary>
    ''' Declaring the event creates a hidden delegate field. RaiseEvent does nothing when no handler
    ''' is attached, so setting properties on a fresh object needs no subscriber.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <System.Xml.Serialization.XmlElement(Order:=0)>
    Public Property Summary() As CDFSummaryType
        Get
            Return Me.summaryField
        End Get
        Set(value As CDFSummaryType)
            Me.summaryField = value
            ' The notification fires after the store and on every set, even when the same instance
            ' is assigned again, so handlers must tolerate repeats.
            Me.RaisePropertyChanged("Summary")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=1)>
    Public Property ClaimsDatafillDataSet() As ClaimsDatafillDataSetType
        Get
            Return Me.claimsDatafillDataSetField
        End Get
        Set(value As ClaimsDatafillDataSetType)
            Me.claimsDatafillDataSetField = value
            Me.RaisePropertyChanged("ClaimsDatafillDataSet")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=2)>
    Public Property AdditionalDevelopedData() As AdditionalDevelopedDataType
        Get
            Return Me.additionalDevelopedDataField
        End Get
        Set(value As AdditionalDevelopedDataType)
            Me.additionalDevelopedDataField = value
            Me.RaisePropertyChanged("AdditionalDevelopedData")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=3)>
    Public Property FormattedReport() As FormattedReportInfo
        Get
            Return Me.formattedReportField
        End Get
        Set(value As FormattedReportInfo)
            Me.formattedReportField = value
            Me.RaisePropertyChanged("FormattedReport")
        End Set
    End Property

    ''' <summary>
    ''' Protected rather than Private, so a subclass can raise notifications for its own properties.
    ''' The name passed must match the property name exactly, because listeners that filter on
    ''' PropertyName compare it as text and a mismatch leaves them stale.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' A new EventArgs is built per call, and Me is the sender, so a handler shared by several
        ' objects can tell which one changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Groups subject data (Order 0) ahead of vehicle data (Order 1) under the result's Summary
''' element. The two members are independent, and either may be Nothing.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CDFSummaryType
    Implements System.ComponentModel.INotifyPropertyChanged

    Private subjectDataField As CDFSubjectDataType
    Private vehicleDataField As CDFVehicleDataType

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <System.Xml.Serialization.XmlElement(Order:=0)>
    Public Property SubjectData() As CDFSubjectDataType
        Get
            Return Me.subjectDataField
        End Get
        Set(value As CDFSubjectDataType)
            Me.subjectDataField = value
            Me.RaisePropertyChanged("SubjectData")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=1)>
    Public Property VehicleData() As CDFVehicleDataType
        Get
            Return Me.vehicleDataField
        End Get
        Set(value As CDFVehicleDataType)
            Me.vehicleDataField = value
            Me.RaisePropertyChanged("VehicleData")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Order 0 to 2 fixes Messages, Subject, Policies as the element sequence, with Subject as a plain
''' text element between two wrapped arrays.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CDFSubjectDataType
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The setters keep the caller's array reference as given. If the caller later changes array
    ''' entries in place, the change shows here without any PropertyChanged event; only assigning a
    ''' new array notifies.
    ''' </summary>
    Private messagesField() As InsuranceReportMessage
    Private subjectField As String
    Private policiesField() As PolicyInfoType

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' XmlArray emits a Messages wrapper with one Message child per entry, so two entries give a
    ''' wrapper holding two Message elements. With IsNullable False, a Nothing entry is not written
    ''' as an xsi:nil element. An empty array yields an empty wrapper, while a Nothing array yields
    ''' no wrapper.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=0),
     System.Xml.Serialization.XmlArrayItem("Message", IsNullable:=False)>
    Public Property Messages() As InsuranceReportMessage()
        Get
            Return Me.messagesField
        End Get
        Set(value As InsuranceReportMessage())
            Me.messagesField = value
            Me.RaisePropertyChanged("Messages")
        End Set
    End Property

    ''' <summary>
    ''' Kept as raw text. Nothing here parses or trims the subject value.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Order:=1)>
    Public Property Subject() As String
        Get
            Return Me.subjectField
        End Get
        Set(value As String)
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
        End Set
    End Property

    ''' <summary>
    ''' Same wrapper pattern as Messages, with Policy as the item element name.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=2),
     System.Xml.Serialization.XmlArrayItem("Policy", IsNullable:=False)>
    Public Property Policies() As PolicyInfoType()
        Get
            Return Me.policiesField
        End Get
        Set(value As PolicyInfoType())
            Me.policiesField = value
            Me.RaisePropertyChanged("Policies")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Ten ordered elements describe one vehicle: Vin, Year, Make, Model and Type as text, three dates,
''' a leased indicator and a coverage list. Year and LeasedIndicator are strings, so no numeric or
''' boolean conversion happens on read; whatever text arrives is stored.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CDFCoveredVehicleType
    Implements System.ComponentModel.INotifyPropertyChanged

    Private vinField As String
    Private yearField As String
    Private makeField As String
    Private modelField As String
    Private typeField As String
    ''' <summary>
    ''' Date is a value type with no companion Specified member, so XmlSerializer always writes
    ''' these three elements. An unset date goes out as Date.MinValue, 0001-01-01T00:00:00. A
    ''' missing element on input leaves the field at that same value, so absence cannot be told
    ''' apart from that date.
    ''' </summary>
    Private notificationDateField As [Date]
    Private fromDateField As [Date]
    Private toDateField As [Date]
    Private leasedIndicatorField As String
    Private vehicleCoveragesField() As CDFCoverageType

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <System.Xml.Serialization.XmlElement(Order:=0)>
    Public Property Vin() As String
        Get
            Return Me.vinField
        End Get
        Set(value As String)
            Me.vinField = value
            Me.RaisePropertyChanged("Vin")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=1)>
    Public Property Year() As String
        Get
            Return Me.yearField
        End Get
        Set(value As String)
            Me.yearField = value
            Me.RaisePropertyChanged("Year")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=2)>
    Public Property Make() As String
        Get
            Return Me.makeField
        End Get
        Set(value As String)
            Me.makeField = value
            Me.RaisePropertyChanged("Make")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=3)>
    Public Property Model() As String
        Get
            Return Me.modelField
        End Get
        Set(value As String)
            Me.modelField = value
            Me.RaisePropertyChanged("Model")
        End Set
    End Property

    ''' <summary>
    ''' Brackets let the keyword Type serve as a property name. The element and the notification
    ''' name are both plain Type.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Order:=4)>
    Public Property [Type]() As String
        Get
            Return Me.typeField
        End Get
        Set(value As String)
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=5)>
    Public Property NotificationDate() As [Date]
        Get
            Return Me.notificationDateField
        End Get
        Set(value As [Date])
            Me.notificationDateField = value
            Me.RaisePropertyChanged("NotificationDate")
        End Set
    End Property

    ''' <summary>
    ''' Each setter accepts any Date, and no ordering between FromDate and ToDate is enforced.
    ''' </summary>
    <System.Xml.Serialization.XmlElement(Order:=6)>
    Public Property FromDate() As [Date]
        Get
            Return Me.fromDateField
        End Get
        Set(value As [Date])
            Me.fromDateField = value
            Me.RaisePropertyChanged("FromDate")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=7)>
    Public Property ToDate() As [Date]
        Get
            Return Me.toDateField
        End Get
        Set(value As [Date])
            Me.toDateField = value
            Me.RaisePropertyChanged("ToDate")
        End Set
    End Property

    <System.Xml.Serialization.XmlElement(Order:=8)>
    Public Property LeasedIndicator() As String
        Get
            Return Me.leasedIndicatorField
        End Get
        Set(value As String)
            Me.leasedIndicatorField = value
            Me.RaisePropertyChanged("LeasedIndicator")
        End Set
    End Property

    ''' <summary>
    ''' Order 9 places this wrapper last. Each entry is a Coverage element shaped by
    ''' CDFCoverageType: an attribute plus text content.
    ''' </summary>
    <System.Xml.Serialization.XmlArray(Order:=9),
     System.Xml.Serialization.XmlArrayItem("Coverage", IsNullable:=False)>
    Public Property VehicleCoverages() As CDFCoverageType()
        Get
            Return Me.vehicleCoveragesField
        End Get
        Set(value As CDFCoverageType())
            Me.vehicleCoveragesField = value
            Me.RaisePropertyChanged("VehicleCoverages")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Maps to one element whose Code is an XML attribute and whose Value is the element's text. For
''' example, Code "A" and Value "B" round-trip as a Coverage element with attribute Code="A" and
''' text B. Because attributes and text have no sequence, no Order is needed.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CDFCoverageType
    Implements System.ComponentModel.INotifyPropertyChanged

    Private codeField As String
    Private valueField As String

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <System.Xml.Serialization.XmlAttribute()>
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(value As String)
            Me.codeField = value
            Me.RaisePropertyChanged("Code")
        End Set
    End Property

    ''' <summary>
    ''' XmlText binds the element's text content. A Nothing Value leaves an element carrying only
    ''' the Code attribute.
    ''' </summary>
    <System.Xml.Serialization.XmlText()>
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set(value As String)
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Has the same code-attribute and text-value shape as CDFCoverageType, but it is a separate CLR
''' type. The serializer maps the two independently even though their members match.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class CDFClassificationType
    Implements System.ComponentModel.INotifyPropertyChanged

    Private codeField As String
    Private valueField As String

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    <System.Xml.Serialization.XmlAttribute()>
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set(value As String)
            Me.codeField = value
            Me.RaisePropertyChanged("Code")
        End Set
    End Property

    <System.Xml.Serialization.XmlText()>
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set(value As String)
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Carries no member-level XML attributes, so XmlSerializer writes each public property as an
''' element named after it. With no Order given, the sequence follows the order in which reflection
''' reports the properties rather than a fixed index.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsBuildingPermitContractorInfo
    Implements System.ComponentModel.INotifyPropertyChanged

    Private nameField As String
    Private companyNameField As String
    Private companyDescriptionField As String
    ''' <summary>
    ''' Address is the only nested object in this class. Every other member is a string, so phone,
    ''' email and trade values are stored without format checks.
    ''' </summary>
    Private addressField As AddressType
    Private phoneField As String
    Private emailField As String
    Private tradeField As String
    ''' <summary>
    ''' The backing field for the ExtraField property takes the usual Field suffix, which produces
    ''' the doubled name.
    ''' </summary>
    Private extraFieldField As String

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Property Name() As String
        Get
            Return Me.nameField
        End Get
        Set(value As String)
            Me.nameField = value
            Me.RaisePropertyChanged("Name")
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

    Public Property CompanyDescription() As String
        Get
            Return Me.companyDescriptionField
        End Get
        Set(value As String)
            Me.companyDescriptionField = value
            Me.RaisePropertyChanged("CompanyDescription")
        End Set
    End Property

    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set(value As AddressType)
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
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

    Public Property Email() As String
        Get
            Return Me.emailField
        End Get
        Set(value As String)
            Me.emailField = value
            Me.RaisePropertyChanged("Email")
        End Set
    End Property

    Public Property Trade() As String
        Get
            Return Me.tradeField
        End Get
        Set(value As String)
            Me.tradeField = value
            Me.RaisePropertyChanged("Trade")
        End Set
    End Property

    Public Property ExtraField() As String
        Get
            Return Me.extraFieldField
        End Get
        Set(value As String)
            Me.extraFieldField = value
            Me.RaisePropertyChanged("ExtraField")
        End Set
    End Property

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

''' <summary>
''' Holds one permit record in eleven properties, four of them dates. Like the contractor class, it
''' has no XML member attributes, so its elements are named after the properties and follow
''' reflection order.
''' </summary>
<System.Serializable(),
 System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0"),
 System.Diagnostics.DebuggerStepThrough(),
 System.ComponentModel.DesignerCategory("code"),
 System.Xml.Serialization.XmlType([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
Public Class InsBuildingPermitResponseInfo
    Implements System.ComponentModel.INotifyPropertyChanged

    Private permitIDField As String
    Private permitTypeField As String
    Private permitDescriptionField As String
    Private workClassField As String
    ''' <summary>
    ''' As with the vehicle dates, these four Date fields have no Specified partner. They are always
    ''' serialized, and an unknown date reads back as Date.MinValue.
    ''' </summary>
    Private issueDateField As [Date]
    Private statusDateField As [Date]
    ''' <summary>
    ''' JobCost is text, not a number. No parsing or currency handling happens here, so any
    ''' arithmetic or numeric sorting needs a conversion by the caller.
    ''' </summary>
    Private jobCostField As String
    Private proposedUseField As String
    Private permitStatusField As String
    Private appliedDateField As [Date]
    Private completedDateField As [Date]

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Public Property PermitID() As String
        Get
            Return Me.permitIDField
        End Get
        Set(value As String)
            Me.permitIDField = value
            Me.RaisePropertyChanged("PermitID")
        End Set
    End Property

    Public Property PermitType() As String
        Get
            Return Me.permitTypeField
        End Get
        Set(value As String)
            Me.permitTypeField = value
            Me.RaisePropertyChanged("PermitType")
        End Set
    End Property

    Public Property PermitDescription() As String
        Get
            Return Me.permitDescriptionField
        End Get
        Set(value As String)
            Me.permitDescriptionField = value
            Me.RaisePropertyChanged("PermitDescription")
        End Set
    End Property

    Public Property WorkClass() As String
        Get
            Return Me.workClassField
        End Get
        Set(value As String)
            Me.workClassField = value
            Me.RaisePropertyChanged("WorkClass")
        End Set
    End Property

    Public Property IssueDate() As [Date]
        Get
            Return Me.issueDateField
        End Get
        Set(value As [Date])
            Me.issueDateField = value
            Me.RaisePropertyChanged("IssueDate")
        End Set
    End Property

    Public Property StatusDate() As [Date]
        Get
            Return Me.statusDateField
        End Get
        Set(value As [Date])
            Me.statusDateField = value
            Me.RaisePropertyChanged("StatusDate")
        End Set
    End Property

    Public Property JobCost() As String
        Get
            Return Me.jobCostField
        End Get
        Set(value As String)
            Me.jobCostField = value
            Me.RaisePropertyChanged("JobCost")
        End Set
    End Property

    Public Property ProposedUse() As String
        Get
            Return Me.proposedUseField
        End Get
        Set(value As String)
            Me.proposedUseField = value
            Me.RaisePropertyChanged("ProposedUse")
        End Set
    End Property

    Public Property PermitStatus() As String
        Get
            Return Me.permitStatusField
        End Get
        Set(value As String)
            Me.permitStatusField = value
            Me.RaisePropertyChanged("PermitStatus")
        End Set
    End Property

    Public Property AppliedDate() As [Date]
        Get
            Return Me.appliedDateField
        End Get
        Set(value As [Date])
            Me.appliedDateField = value
            Me.RaisePropertyChanged("AppliedDate")
        End Set
    End Property

    Public Property CompletedDate() As [Date]
        Get
            Return Me.completedDateField
        End Get
        Set(value As [Date])
            Me.completedDateField = value
            Me.RaisePropertyChanged("CompletedDate")
        End Set
    End Property

    ''' <summary>
    ''' Each class carries its own copy of this helper rather than sharing a base class, so changing
    ''' notification behaviour means editing every class in the file.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
