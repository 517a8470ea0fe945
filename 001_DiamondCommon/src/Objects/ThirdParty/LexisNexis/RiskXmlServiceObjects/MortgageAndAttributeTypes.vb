' Defines XML-serializable data classes for the ruleplan namespace: mortgages and their holders,
' inquiry history entries, attribute results grouped by unit and model, and a carrier attribute
' report with its summary. XmlSerializer maps each public property to a child element, an XML
' attribute or text content, as its attribute says, and the nested types build the tree, for
' example MortgageType holding repeated MortgageHolderType entries. Optional value-type members
' pair with an XmlIgnore'd Specified flag that decides whether they are written. Every setter
' stores its value and then raises PropertyChanged with the property's name.
Option Strict Off
Option Explicit On

Imports System
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.ComponentModel


Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Maps one mortgage to XML. XmlInclude lets the serializer accept a PropertyMortgageType
    ''' instance wherever a MortgageType is declared and mark it with xsi:type; any other subclass
    ''' placed in such a slot would need its own XmlInclude, or the serializer rejects it as an
    ''' unexpected type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(PropertyMortgageType)),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class MortgageType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A Nothing value here means the Company element is left out of the output.
        ''' </summary>
        Private companyField As String

        ''' <summary>
        ''' Holds the caller's array reference, not a copy.
        ''' </summary>
        Private holderField() As MortgageHolderType

        ''' <summary>
        ''' An enum can never be Nothing, so presence in the XML is tracked by the matching
        ''' Specified field instead.
        ''' </summary>
        Private fsiMortageLoanNumberField As YesNo

        ''' <summary>
        ''' Defaults to False, so FsiMortageLoanNumber stays out of the output until this is set
        ''' True or a read finds the element.
        ''' </summary>
        Private fsiMortageLoanNumberFieldSpecified As Boolean

        Private fsiMortageCompanyNameField As YesNo

        Private fsiMortageCompanyNameFieldSpecified As Boolean

        Private mortgageType1Field As MortgageTypeCode

        Private mortgageType1FieldSpecified As Boolean

        ''' <summary>
        ''' Kept as text, so this class does no numeric parsing or formatting; the string goes out
        ''' exactly as given.
        ''' </summary>
        Private loanAmountField As String

        Private loanTypeField As LoanTypeCode

        Private loanTypeFieldSpecified As Boolean

        Private interestRateField As String

        Private interestRateTypeField As InterestRateType

        Private interestRateTypeFieldSpecified As Boolean

        ''' <summary>
        ''' Written as an XML attribute of the mortgage element rather than a child element.
        ''' </summary>
        Private numberField As String

        Private classificationField As MortgageClassificationCode

        Private classificationFieldSpecified As Boolean

        Private groupSequenceNumberField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Company() As String
            Get
                ' Order:=0 makes Company the first child element. Once Order appears on one
                ' element member, XmlSerializer requires it on every element member of the class,
                ' so any new element property here needs an Order value too.
                Return Me.companyField
            End Get
            Set
                Me.companyField = value
                ' Raised after the store, so a handler reading Company sees the new value; it also
                ' fires when the assigned value equals the old one.
                Me.RaisePropertyChanged("Company")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Holder", Order:=1)>  _
        Public Property Holder() As MortgageHolderType()
            Get
                ' XmlElement on an array writes each holder as a repeated sibling Holder element
                ' with no wrapper; callers should allow for Nothing when a read finds no Holder
                ' elements.
                Return Me.holderField
            End Get
            Set
                ' Only the reference is stored, so later edits to the caller's array show here
                ' without any PropertyChanged event.
                Me.holderField = value
                Me.RaisePropertyChanged("Holder")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property FsiMortageLoanNumber() As YesNo
            Get
                ' Written only when FsiMortageLoanNumberSpecified is True; the setter does not
                ' touch that flag, so assigning a value alone still leaves the element out.
                Return Me.fsiMortageLoanNumberField
            End Get
            Set
                Me.fsiMortageLoanNumberField = value
                Me.RaisePropertyChanged("FsiMortageLoanNumber")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiMortageLoanNumberSpecified() As Boolean
            Get
                ' XmlSerializer pairs this flag with FsiMortageLoanNumber by name: on write it
                ' decides whether that element appears, and on read it is set True when the
                ' element is present.
                Return Me.fsiMortageLoanNumberFieldSpecified
            End Get
            Set
                ' Setting the value and then this flag raises two PropertyChanged events, one for
                ' each property name.
                Me.fsiMortageLoanNumberFieldSpecified = value
                Me.RaisePropertyChanged("FsiMortageLoanNumberSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property FsiMortageCompanyName() As YesNo
            Get
                ' Same pattern as FsiMortageLoanNumber: the value appears in the XML only with
                ' FsiMortageCompanyNameSpecified set True.
                Return Me.fsiMortageCompanyNameField
            End Get
            Set
                Me.fsiMortageCompanyNameField = value
                Me.RaisePropertyChanged("FsiMortageCompanyName")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property FsiMortageCompanyNameSpecified() As Boolean
            Get
                Return Me.fsiMortageCompanyNameFieldSpecified
            End Get
            Set
                Me.fsiMortageCompanyNameFieldSpecified = value
                Me.RaisePropertyChanged("FsiMortageCompanyNameSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("MortgageType", Order:=4)>  _
        Public Property MortgageType1() As MortgageTypeCode
            Get
                ' The element name comes from the attribute string, so the XML reads MortgageType;
                ' renaming the property leaves the XML unchanged, but editing that string does
                ' not.
                Return Me.mortgageType1Field
            End Get
            Set
                Me.mortgageType1Field = value
                Me.RaisePropertyChanged("MortgageType1")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property MortgageType1Specified() As Boolean
            Get
                ' Must be True for MortgageType1 to be written, even when a non-default code was
                ' assigned.
                Return Me.mortgageType1FieldSpecified
            End Get
            Set
                Me.mortgageType1FieldSpecified = value
                Me.RaisePropertyChanged("MortgageType1Specified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property LoanAmount() As String
            Get
                Return Me.loanAmountField
            End Get
            Set
                Me.loanAmountField = value
                Me.RaisePropertyChanged("LoanAmount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property LoanType() As LoanTypeCode
            Get
                ' Written as the name of the LoanTypeCode member, and only when LoanTypeSpecified
                ' is True.
                Return Me.loanTypeField
            End Get
            Set
                Me.loanTypeField = value
                Me.RaisePropertyChanged("LoanType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property LoanTypeSpecified() As Boolean
            Get
                Return Me.loanTypeFieldSpecified
            End Get
            Set
                Me.loanTypeFieldSpecified = value
                Me.RaisePropertyChanged("LoanTypeSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property InterestRate() As String
            Get
                ' Text like LoanAmount; no rate format is enforced here.
                Return Me.interestRateField
            End Get
            Set
                Me.interestRateField = value
                Me.RaisePropertyChanged("InterestRate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property InterestRateType() As InterestRateType
            Get
                ' Order:=8 makes this the last child element, after InterestRate; the XML
                ' attributes below take no part in that sequence.
                Return Me.interestRateTypeField
            End Get
            Set
                Me.interestRateTypeField = value
                Me.RaisePropertyChanged("InterestRateType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InterestRateTypeSpecified() As Boolean
            Get
                Return Me.interestRateTypeFieldSpecified
            End Get
            Set
                Me.interestRateTypeFieldSpecified = value
                Me.RaisePropertyChanged("InterestRateTypeSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Number() As String
            Get
                ' A Nothing value omits the Number attribute entirely.
                Return Me.numberField
            End Get
            Set
                Me.numberField = value
                Me.RaisePropertyChanged("Number")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Classification() As MortgageClassificationCode
            Get
                ' As an XML attribute it is still governed by ClassificationSpecified; with the
                ' flag False the attribute is omitted whatever the enum holds.
                Return Me.classificationField
            End Get
            Set
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ClassificationSpecified() As Boolean
            Get
                Return Me.classificationFieldSpecified
            End Get
            Set
                Me.classificationFieldSpecified = value
                Me.RaisePropertyChanged("ClassificationSpecified")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="nonNegativeInteger")>  _
        Public Property GroupSequenceNumber() As String
            Get
                ' The schema type is nonNegativeInteger but the value is held as a String, so this
                ' class itself does no range check: "-1" would be stored and passed on as given.
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        ''' <summary>
        ''' One event serves every property of the instance; handlers tell changes apart by
        ''' PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so subclasses can raise the same event. RaiseEvent does nothing when no
        ''' handler is attached, so no Nothing check is needed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The name passed must match the property name exactly, or listeners watching that
            ' property will not refresh.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <summary>
    ''' Serialized as an element whose text content is Value and whose relationship attribute is the
    ''' enum; inside MortgageType each instance becomes one Holder element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class MortgageHolderType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' With no Specified companion, relationship is always written; a holder never assigned one
        ''' carries the enum's default, zero value.
        ''' </summary>
        Private relationshipField As MortgageRelationshipEnum

        Private valueField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property relationship() As MortgageRelationshipEnum
            Get
                Return Me.relationshipField
            End Get
            Set
                Me.relationshipField = value
                ' The event string keeps the lowercase spelling so it matches the property name.
                Me.RaisePropertyChanged("relationship")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlTextAttribute()>  _
        Public Property Value() As String
            Get
                ' XmlText makes Value the element's character content, so a Holder element with a
                ' relationship attribute and text round-trips into this pair of properties.
                Return Me.valueField
            End Get
            Set
                ' Inside this Set, VB's case-insensitive lookup makes value the setter's
                ' parameter, while Me.valueField is the backing field.
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <summary>
    ''' No XML attributes are set on its properties, so each is written as a child element named
    ''' after the property, in the order reflection lists them, normally declaration order, since no
    ''' Order values are given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class InquiryHistory
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private idField As String

        ''' <summary>
        ''' Unlike MortgageType's attribute of the same name, this is a plain child element with no
        ''' nonNegativeInteger typing.
        ''' </summary>
        Private groupSequenceNumberField As String

        ''' <summary>
        ''' DateTime is a value type with no Specified flag, so Date is always written; an entry
        ''' never assigned a date goes out as DateTime.MinValue.
        ''' </summary>
        Private dateField As [Date]

        Private nameField As String

        Private quotebackField As String

        '''<remarks/>
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        '''<remarks/>
        Public Property GroupSequenceNumber() As String
            Get
                Return Me.groupSequenceNumberField
            End Get
            Set
                Me.groupSequenceNumberField = value
                Me.RaisePropertyChanged("GroupSequenceNumber")
            End Set
        End Property

        '''<remarks/>
        Public Property [Date]() As [Date]
            Get
                ' Bracketed because Date is a VB keyword; the element name and the event string
                ' are still plain Date.
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property

        '''<remarks/>
        Public Property Name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("Name")
            End Set
        End Property

        '''<remarks/>
        Public Property Quoteback() As String
            Get
                Return Me.quotebackField
            End Get
            Set
                Me.quotebackField = value
                Me.RaisePropertyChanged("Quoteback")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class


    ''' <summary>
    ''' Groups attribute results for one unit: each ClueAttributesResultType becomes a repeated
    ''' AttributeResult child element, and Id and UnitNumber are XML attributes on this container.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ClueAttributesResultsType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing and an empty array both produce no AttributeResult elements.
        ''' </summary>
        Private attributeResultField() As ClueAttributesResultType

        Private idField As String

        Private unitNumberField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("AttributeResult", Order:=0)>  _
        Public Property AttributeResult() As ClueAttributesResultType()
            Get
                Return Me.attributeResultField
            End Get
            Set
                Me.attributeResultField = value
                Me.RaisePropertyChanged("AttributeResult")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="IDREF")>  _
        Public Property Id() As String
            Get
                ' Typed as IDREF, so its text is meant to name an ID-typed value elsewhere in the
                ' same XML document; this property only stores that text and resolves nothing.
                Return Me.idField
            End Get
            Set
                Me.idField = value
                Me.RaisePropertyChanged("Id")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property UnitNumber() As String
            Get
                Return Me.unitNumberField
            End Get
            Set
                ' A Nothing value leaves the UnitNumber attribute out.
                Me.unitNumberField = value
                Me.RaisePropertyChanged("UnitNumber")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds one ModelId attribute plus a flat list of NameValuePair entries, each written as a
    ''' repeated Attribute child element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class ClueAttributesResultType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private attributeField() As NameValuePair

        Private modelIdField As String

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute("Attribute", Order:=0)>  _
        Public Property Attribute() As NameValuePair()
            Get
                ' Stored by reference; changing entries inside the array raises no event.
                Return Me.attributeField
            End Get
            Set
                Me.attributeField = value
                Me.RaisePropertyChanged("Attribute")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property ModelId() As String
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                Me.RaisePropertyChanged("ModelId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Pairs a report summary with an array of subject results. Neither property sets Order or an
    ''' element name, so each element is named after its property.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class CurrentCarrierAttributes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private attributeReportSummaryField As AttributeReportSummary

        Private attributeResultsSubjectField() As AttributeResult

        ''' <summary>
        ''' Written as a nested AttributeReportSummary element; Nothing omits it, and its own
        ''' Specified flags decide which values appear inside it.
        ''' </summary>
        Public Property AttributeReportSummary() As AttributeReportSummary
            Get
                Return Me.attributeReportSummaryField
            End Get
            Set
                Me.attributeReportSummaryField = value
                Me.RaisePropertyChanged("AttributeReportSummary")
            End Set
        End Property

        ''' <summary>
        ''' Without XmlElement, the array sits inside a wrapper element named
        ''' AttributeResultsSubject; IsNullable:=False makes the serializer skip Nothing entries
        ''' instead of writing them as xsi:nil items.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>  _
        Public Property AttributeResultsSubject() As AttributeResult()
            Get
                Return Me.attributeResultsSubjectField
            End Get
            Set
                ' The whole array is replaced at once; only this assignment raises
                ' PropertyChanged.
                Me.attributeResultsSubjectField = value
                Me.RaisePropertyChanged("AttributeResultsSubject")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Three optional values, each gated by a Specified flag. For example, setting
    ''' InquirySubjectsCount = 3 alone writes nothing for it; also setting
    ''' InquirySubjectsCountSpecified = True writes the element with 3, and reading that element
    ''' back sets both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class AttributeReportSummary
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Enum-valued, so its default member is indistinguishable from an unset status without
        ''' StatusSpecified.
        ''' </summary>
        Private statusField As AttributeSummaryStatus

        Private statusFieldSpecified As Boolean

        Private inquirySubjectsCountField As Integer

        Private inquirySubjectsCountFieldSpecified As Boolean

        Private attributesSubjectsCountField As Integer

        Private attributesSubjectsCountFieldSpecified As Boolean

        '''<remarks/>
        Public Property Status() As AttributeSummaryStatus
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("Status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property StatusSpecified() As Boolean
            Get
                Return Me.statusFieldSpecified
            End Get
            Set
                Me.statusFieldSpecified = value
                Me.RaisePropertyChanged("StatusSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property InquirySubjectsCount() As Integer
            Get
                ' Held as an Integer, so incoming text must parse as an Int32 or deserialization
                ' fails; a count above 2147483647 cannot be held.
                Return Me.inquirySubjectsCountField
            End Get
            Set
                Me.inquirySubjectsCountField = value
                Me.RaisePropertyChanged("InquirySubjectsCount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property InquirySubjectsCountSpecified() As Boolean
            Get
                Return Me.inquirySubjectsCountFieldSpecified
            End Get
            Set
                Me.inquirySubjectsCountFieldSpecified = value
                Me.RaisePropertyChanged("InquirySubjectsCountSpecified")
            End Set
        End Property

        '''<remarks/>
        Public Property AttributesSubjectsCount() As Integer
            Get
                ' No code ties this to InquirySubjectsCount; the two counts are set and written
                ' independently.
                Return Me.attributesSubjectsCountField
            End Get
            Set
                Me.attributesSubjectsCountField = value
                Me.RaisePropertyChanged("AttributesSubjectsCount")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property AttributesSubjectsCountSpecified() As Boolean
            Get
                Return Me.attributesSubjectsCountFieldSpecified
            End Get
            Set
                ' Like the other flags, setting this does not change AttributesSubjectsCount; it
                ' only controls whether that count is written.
                Me.attributesSubjectsCountFieldSpecified = value
                Me.RaisePropertyChanged("AttributesSubjectsCountSpecified")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same raising pattern as the other classes; each class declares its own event, so
            ' handlers attach per instance.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
