' Maps an XML risk-service response into plain objects that XmlSerializer can fill and write back.
' LocationFactorsResult holds an array of LRFInfoStruct entries, and each entry pairs an address
' identifier and a message with a census-block-group factor set and a zip-code factor set;
' VINsightsReportResult and RMPPropertyRecord wrap other report parts. Every class keeps each
' value in a private backing field, and each setter stores the value first and then raises
' PropertyChanged with its property's name. The classes share no state and need no call order,
' since the serializer builds each one with its implicit parameterless constructor and assigns
' properties as elements arrive. Every risk index is held as a string, so no parsing, range checks
' or defaults happen here.
Option Explicit On
Option Strict On

Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    ''' <summary>
    ''' Serializable allows runtime serialization of instances, and DebuggerStepThrough makes the
    ''' debugger step over these accessors. The XmlType namespace qualifies the type's elements, so
    ''' XmlSerializer only matches incoming elements in that exact namespace. If the namespace
    ''' string is edited, elements from the response are ignored without an error and the properties
    ''' stay Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class VINsightsReportResult
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing when the VINsightsReport element is absent from the XML, so callers must
        ''' test for Nothing before reading inside it.
        ''' </summary>
        Private vINsightsReportField As VINsightsResponse

        ''' <summary>
        ''' Like the report field above, this stays Nothing until it is assigned or a
        ''' FormattedReport element is read.
        ''' </summary>
        Private formattedReportField As FormattedReportInfo

        '''<remarks/>
        Public Property VINsightsReport() As VINsightsResponse
            Get
                ' Returns the stored reference itself, so changes made inside the returned object
                ' do not raise this class's PropertyChanged; only a new assignment does.
                Return Me.vINsightsReportField
            End Get
            Set(ByVal value As VINsightsResponse)
                Me.vINsightsReportField = value
                ' Raised after the field is written, so a handler that reads VINsightsReport sees
                ' the new value. There is no equality check, so reassigning the same object or
                ' Nothing still raises the event.
                Me.RaisePropertyChanged("VINsightsReport")
            End Set
        End Property

        '''<remarks/>
        Public Property FormattedReport() As FormattedReportInfo
            Get
                Return Me.formattedReportField
            End Get
            Set(ByVal value As FormattedReportInfo)
                Me.formattedReportField = value
                ' The literal must match the property name exactly, because bindings compare it
                ' with the property they watch. Renaming the property without changing this string
                ' stops its notifications.
                Me.RaisePropertyChanged("FormattedReport")
            End Set
        End Property

        ''' <summary>
        ''' Declared with Implements, so the interface event and this class event are one event.
        ''' With no handlers attached, RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so a derived class can signal its own properties through the same event;
        ''' every setter in this class routes through here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sends Me as the sender and a new PropertyChangedEventArgs on each call. Handlers run
            ' synchronously before the setter returns, so a throwing handler surfaces to the code
            ' that set the property, after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds the zip-code level factor set used by LRFInfoStruct.ZipcodeLRF: nineteen string
    ''' indexes, with the same names as CBGLocationRiskFactorsStruct minus CompositeRiskIndex. The
    ''' two classes are separate types, so an instance of one cannot be assigned where the other is
    ''' expected, and copying between them means moving each property by hand.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class LocationRiskFactorsStruct
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each index is kept as text exactly as read from XML. A missing element leaves Nothing,
        ''' and an empty element gives an empty string, so consumers must treat both as no value
        ''' before converting. Under Option Strict On, any numeric use needs an explicit conversion.
        ''' </summary>
        Private bizVacancyIndexField As String

        Private bizForeclosureIndexField As String

        Private bizBankruptcyIndexField As String

        ''' <summary>
        ''' The closure, creation and change indexes are independent fields; nothing here derives
        ''' one from another or keeps them consistent.
        ''' </summary>
        Private bizClosureIndexField As String

        Private bizCreationIndexField As String

        Private bizChangeIndexField As String

        ''' <summary>
        ''' The residential group carries only three measures (vacancy, foreclosure and bankruptcy),
        ''' against the six business measures above.
        ''' </summary>
        Private residentialVacancyIndexField As String

        Private residentialForeclosureIndexField As String

        Private residentialBankruptcyIndexField As String

        ''' <summary>
        ''' The one-year and three-year totals are stored side by side with no link between them. A
        ''' consumer comparing the two periods must convert both values itself.
        ''' </summary>
        Private total1YearForeclosureIndexField As String

        Private total1YearBankruptcyIndexField As String

        Private total3YearForeclosureIndexField As String

        Private total3YearBankruptcyIndexField As String

        ''' <summary>
        ''' This three-year business pair has no one-year business counterpart in this class.
        ''' </summary>
        Private biz3YearForeclosureIndexField As String

        Private biz3YearBankruptcyIndexField As String

        ''' <summary>
        ''' The four BizExisting fields are set one by one, so a response can fill some of them and
        ''' leave the rest Nothing.
        ''' </summary>
        Private bizExisting0To2YearsIndexField As String

        Private bizExisting3To5YearsIndexField As String

        Private bizExisting6To10YearsIndexField As String

        Private bizExisting11PlusYearsIndexField As String

        '''<remarks/>
        Public Property BizVacancyIndex() As String
            Get
                Return Me.bizVacancyIndexField
            End Get
            Set(ByVal value As String)
                Me.bizVacancyIndexField = value
                ' Every setter below repeats this store-then-notify pattern. When adding a
                ' property, keep the name literal in step with the property name.
                Me.RaisePropertyChanged("BizVacancyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizForeclosureIndex() As String
            Get
                Return Me.bizForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.bizForeclosureIndexField = value
                Me.RaisePropertyChanged("BizForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizBankruptcyIndex() As String
            Get
                Return Me.bizBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.bizBankruptcyIndexField = value
                Me.RaisePropertyChanged("BizBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizClosureIndex() As String
            Get
                Return Me.bizClosureIndexField
            End Get
            Set(ByVal value As String)
                Me.bizClosureIndexField = value
                Me.RaisePropertyChanged("BizClosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizCreationIndex() As String
            Get
                Return Me.bizCreationIndexField
            End Get
            Set(ByVal value As String)
                Me.bizCreationIndexField = value
                Me.RaisePropertyChanged("BizCreationIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizChangeIndex() As String
            Get
                Return Me.bizChangeIndexField
            End Get
            Set(ByVal value As String)
                Me.bizChangeIndexField = value
                Me.RaisePropertyChanged("BizChangeIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialVacancyIndex() As String
            Get
                Return Me.residentialVacancyIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialVacancyIndexField = value
                Me.RaisePropertyChanged("ResidentialVacancyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialForeclosureIndex() As String
            Get
                Return Me.residentialForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialForeclosureIndexField = value
                Me.RaisePropertyChanged("ResidentialForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialBankruptcyIndex() As String
            Get
                Return Me.residentialBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialBankruptcyIndexField = value
                Me.RaisePropertyChanged("ResidentialBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total1YearForeclosureIndex() As String
            Get
                Return Me.total1YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.total1YearForeclosureIndexField = value
                ' As with every setter here, the value is stored unchecked, so any text, including
                ' an empty string, is accepted.
                Me.RaisePropertyChanged("Total1YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total1YearBankruptcyIndex() As String
            Get
                Return Me.total1YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.total1YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Total1YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total3YearForeclosureIndex() As String
            Get
                Return Me.total3YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.total3YearForeclosureIndexField = value
                Me.RaisePropertyChanged("Total3YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total3YearBankruptcyIndex() As String
            Get
                Return Me.total3YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.total3YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Total3YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Biz3YearForeclosureIndex() As String
            Get
                Return Me.biz3YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.biz3YearForeclosureIndexField = value
                Me.RaisePropertyChanged("Biz3YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Biz3YearBankruptcyIndex() As String
            Get
                Return Me.biz3YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.biz3YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Biz3YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting0To2YearsIndex() As String
            Get
                Return Me.bizExisting0To2YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting0To2YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting0To2YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting3To5YearsIndex() As String
            Get
                Return Me.bizExisting3To5YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting3To5YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting3To5YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting6To10YearsIndex() As String
            Get
                Return Me.bizExisting6To10YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting6To10YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting6To10YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting11PlusYearsIndex() As String
            Get
                Return Me.bizExisting11PlusYearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting11PlusYearsIndexField = value
                ' The last index of this class notifies like the others; nothing fires a combined
                ' notification once all nineteen are set.
                Me.RaisePropertyChanged("BizExisting11PlusYearsIndex")
            End Set
        End Property

        ''' <summary>
        ''' Handlers attached here see changes to this zip-code set only; replacing the whole set on
        ''' the parent entry is reported by LRFInfoStruct instead.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Holds the census-block-group factor set used by LRFInfoStruct.CensusBlockGroupLRF. It has
    ''' the same nineteen indexes as LocationRiskFactorsStruct plus CompositeRiskIndex, twenty in
    ''' all, and each one is stored and notified on its own.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class CBGLocationRiskFactorsStruct
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Field and property names match those of LocationRiskFactorsStruct, so the same element
        ''' names deserialize into either type; only the parent property decides which type is
        ''' built.
        ''' </summary>
        Private bizVacancyIndexField As String

        Private bizForeclosureIndexField As String

        Private bizBankruptcyIndexField As String

        Private bizClosureIndexField As String

        Private bizCreationIndexField As String

        Private bizChangeIndexField As String

        ''' <summary>
        ''' The residential fields again cover only vacancy, foreclosure and bankruptcy, as in the
        ''' zip-code set.
        ''' </summary>
        Private residentialVacancyIndexField As String

        Private residentialForeclosureIndexField As String

        Private residentialBankruptcyIndexField As String

        Private total1YearForeclosureIndexField As String

        Private total1YearBankruptcyIndexField As String

        Private total3YearForeclosureIndexField As String

        Private total3YearBankruptcyIndexField As String

        Private biz3YearForeclosureIndexField As String

        Private biz3YearBankruptcyIndexField As String

        ''' <summary>
        ''' The four age-band indexes behave as in the zip-code set: they are separate strings, and
        ''' any of them may be Nothing.
        ''' </summary>
        Private bizExisting0To2YearsIndexField As String

        Private bizExisting3To5YearsIndexField As String

        Private bizExisting6To10YearsIndexField As String

        Private bizExisting11PlusYearsIndexField As String

        ''' <summary>
        ''' CompositeRiskIndex is read as delivered. Nothing in this class computes it from the
        ''' other nineteen, and changing any of them neither updates it nor raises its notification.
        ''' </summary>
        Private compositeRiskIndexField As String

        '''<remarks/>
        Public Property BizVacancyIndex() As String
            Get
                Return Me.bizVacancyIndexField
            End Get
            Set(ByVal value As String)
                Me.bizVacancyIndexField = value
                ' Each setter of this class stores and notifies exactly like its namesake in
                ' LocationRiskFactorsStruct, so an edit to that pattern must be made in both
                ' classes.
                Me.RaisePropertyChanged("BizVacancyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizForeclosureIndex() As String
            Get
                Return Me.bizForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.bizForeclosureIndexField = value
                Me.RaisePropertyChanged("BizForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizBankruptcyIndex() As String
            Get
                Return Me.bizBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.bizBankruptcyIndexField = value
                Me.RaisePropertyChanged("BizBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizClosureIndex() As String
            Get
                Return Me.bizClosureIndexField
            End Get
            Set(ByVal value As String)
                Me.bizClosureIndexField = value
                Me.RaisePropertyChanged("BizClosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizCreationIndex() As String
            Get
                Return Me.bizCreationIndexField
            End Get
            Set(ByVal value As String)
                Me.bizCreationIndexField = value
                Me.RaisePropertyChanged("BizCreationIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizChangeIndex() As String
            Get
                Return Me.bizChangeIndexField
            End Get
            Set(ByVal value As String)
                Me.bizChangeIndexField = value
                Me.RaisePropertyChanged("BizChangeIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialVacancyIndex() As String
            Get
                Return Me.residentialVacancyIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialVacancyIndexField = value
                Me.RaisePropertyChanged("ResidentialVacancyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialForeclosureIndex() As String
            Get
                Return Me.residentialForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialForeclosureIndexField = value
                Me.RaisePropertyChanged("ResidentialForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property ResidentialBankruptcyIndex() As String
            Get
                Return Me.residentialBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.residentialBankruptcyIndexField = value
                Me.RaisePropertyChanged("ResidentialBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total1YearForeclosureIndex() As String
            Get
                Return Me.total1YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.total1YearForeclosureIndexField = value
                Me.RaisePropertyChanged("Total1YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total1YearBankruptcyIndex() As String
            Get
                Return Me.total1YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.total1YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Total1YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total3YearForeclosureIndex() As String
            Get
                Return Me.total3YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.total3YearForeclosureIndexField = value
                Me.RaisePropertyChanged("Total3YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Total3YearBankruptcyIndex() As String
            Get
                Return Me.total3YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.total3YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Total3YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Biz3YearForeclosureIndex() As String
            Get
                Return Me.biz3YearForeclosureIndexField
            End Get
            Set(ByVal value As String)
                Me.biz3YearForeclosureIndexField = value
                Me.RaisePropertyChanged("Biz3YearForeclosureIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property Biz3YearBankruptcyIndex() As String
            Get
                Return Me.biz3YearBankruptcyIndexField
            End Get
            Set(ByVal value As String)
                Me.biz3YearBankruptcyIndexField = value
                Me.RaisePropertyChanged("Biz3YearBankruptcyIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting0To2YearsIndex() As String
            Get
                Return Me.bizExisting0To2YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting0To2YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting0To2YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting3To5YearsIndex() As String
            Get
                Return Me.bizExisting3To5YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting3To5YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting3To5YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting6To10YearsIndex() As String
            Get
                Return Me.bizExisting6To10YearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting6To10YearsIndexField = value
                Me.RaisePropertyChanged("BizExisting6To10YearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property BizExisting11PlusYearsIndex() As String
            Get
                Return Me.bizExisting11PlusYearsIndexField
            End Get
            Set(ByVal value As String)
                Me.bizExisting11PlusYearsIndexField = value
                Me.RaisePropertyChanged("BizExisting11PlusYearsIndex")
            End Set
        End Property

        '''<remarks/>
        Public Property CompositeRiskIndex() As String
            Get
                Return Me.compositeRiskIndexField
            End Get
            Set(ByVal value As String)
                Me.compositeRiskIndexField = value
                ' This is the only notification name not also used by LocationRiskFactorsStruct,
                ' so a shared handler for both factor sets must expect it from this type alone.
                Me.RaisePropertyChanged("CompositeRiskIndex")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' This method is separate from the one in LocationRiskFactorsStruct; the two classes share
        ''' no base type, so neither one's event reports the other's changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Represents one entry of LocationFactorsResult.LRFs, joining an address identifier and a
    ''' message with the two factor sets. Either factor set can be Nothing when its element is
    ''' missing, so readers must check each one before use.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class LRFInfoStruct
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' AddressId is kept as a string, and nothing here checks it for uniqueness, so the LRFs
        ''' array may hold two entries with the same identifier.
        ''' </summary>
        Private addressIdField As String

        ''' <summary>
        ''' Message is free text from the response, and its presence is not tied to whether the
        ''' factor sets are filled.
        ''' </summary>
        Private messageField As String

        ''' <summary>
        ''' Points to the census-block-group type, which has twenty indexes.
        ''' </summary>
        Private censusBlockGroupLRFField As CBGLocationRiskFactorsStruct

        ''' <summary>
        ''' Points to the zip-code type, which has nineteen indexes, so ZipcodeLRF offers no
        ''' CompositeRiskIndex.
        ''' </summary>
        Private zipcodeLRFField As LocationRiskFactorsStruct

        '''<remarks/>
        Public Property AddressId() As String
            Get
                Return Me.addressIdField
            End Get
            Set(ByVal value As String)
                Me.addressIdField = value
                ' Only replacing the string raises AddressId; there is no validation of format or
                ' emptiness.
                Me.RaisePropertyChanged("AddressId")
            End Set
        End Property

        '''<remarks/>
        Public Property Message() As String
            Get
                Return Me.messageField
            End Get
            Set(ByVal value As String)
                Me.messageField = value
                Me.RaisePropertyChanged("Message")
            End Set
        End Property

        '''<remarks/>
        Public Property CensusBlockGroupLRF() As CBGLocationRiskFactorsStruct
            Get
                Return Me.censusBlockGroupLRFField
            End Get
            Set(ByVal value As CBGLocationRiskFactorsStruct)
                ' Replacing the child object raises CensusBlockGroupLRF here, but edits inside the
                ' child raise only the child's own PropertyChanged. Observers of this entry that
                ' need those deeper changes must also subscribe to the child.
                Me.censusBlockGroupLRFField = value
                Me.RaisePropertyChanged("CensusBlockGroupLRF")
            End Set
        End Property

        '''<remarks/>
        Public Property ZipcodeLRF() As LocationRiskFactorsStruct
            Get
                Return Me.zipcodeLRFField
            End Get
            Set(ByVal value As LocationRiskFactorsStruct)
                Me.zipcodeLRFField = value
                ' The same rule holds for the zip-code set: assigning a new object notifies here,
                ' while changes to its indexes notify only on the child.
                Me.RaisePropertyChanged("ZipcodeLRF")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Top-level location factor result, holding the per-address LRFs array and the transaction
    ''' details returned with it.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class LocationFactorsResult
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Serialized as an LRFs wrapper element with one LRF child element per entry, as named by
        ''' the XmlArrayItem attribute on the property. IsNullable False means a Nothing entry is
        ''' written as no element, so serializing and then reading back drops it and shortens the
        ''' array. For example, &lt;LRFs&gt;&lt;LRF/&gt;&lt;LRF/&gt;&lt;/LRFs&gt; yields two entries
        ''' whose fields are all Nothing.
        ''' </summary>
        Private lRFsField() As LRFInfoStruct

        Private transactionDetailsExField As TransactionDetailsEx

        '''<remarks/>
        <System.Xml.Serialization.XmlArrayItemAttribute("LRF", IsNullable:=False)> _
        Public Property LRFs() As LRFInfoStruct()
            Get
                ' Returns the array reference itself. Assigning to an element of it, such as
                ' LRFs(0) = x, bypasses the setter and raises no PropertyChanged; only assigning a
                ' whole new array notifies.
                Return Me.lRFsField
            End Get
            Set(ByVal value As LRFInfoStruct())
                ' The array is stored as passed, so the caller and this object share the same
                ' array after assignment, and later edits by either side are visible to both.
                Me.lRFsField = value
                Me.RaisePropertyChanged("LRFs")
            End Set
        End Property

        '''<remarks/>
        Public Property TransactionDetailsEx() As TransactionDetailsEx
            Get
                ' The property carries the name of its own type and is Nothing when its element is
                ' absent from the response.
                Return Me.transactionDetailsExField
            End Get
            Set(ByVal value As TransactionDetailsEx)
                Me.transactionDetailsExField = value
                Me.RaisePropertyChanged("TransactionDetailsEx")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Parking details of a property record: Type and Capacity are strings, and both are Nothing
    ''' when their elements are missing. Capacity is not parsed, so a count arrives as unchanged
    ''' text.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RMPPropertyParking
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The field is named after the Type property, which becomes the element name; it holds
        ''' only text, with no fixed list of allowed values here.
        ''' </summary>
        Private typeField As String

        ''' <summary>
        ''' Nothing here checks that Capacity holds digits, so an empty or non-numeric value passes
        ''' through.
        ''' </summary>
        Private capacityField As String

        '''<remarks/>
        Public Property Type() As String
            Get
                Return Me.typeField
            End Get
            Set(ByVal value As String)
                Me.typeField = value
                ' The notification uses the plain name Type, which handlers must match exactly.
                Me.RaisePropertyChanged("Type")
            End Set
        End Property

        '''<remarks/>
        Public Property Capacity() As String
            Get
                Return Me.capacityField
            End Get
            Set(ByVal value As String)
                Me.capacityField = value
                Me.RaisePropertyChanged("Capacity")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

    ''' <summary>
    ''' Wraps a single Parking child. It is the one class here whose element order is fixed
    ''' explicitly.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class RMPPropertyRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The Parking property carries XmlElement Order 0, which places it first in the element
        ''' sequence. XmlSerializer rejects a type in which some serialized members have an Order
        ''' and others do not, so any property added to this class needs its own Order value, such
        ''' as 1.
        ''' </summary>
        Private parkingField As RMPPropertyParking

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Parking() As RMPPropertyParking
            Get
                ' Returns Nothing when no Parking element was read, so callers must check before
                ' reading Type or Capacity.
                Return Me.parkingField
            End Get
            Set(ByVal value As RMPPropertyParking)
                Me.parkingField = value
                ' Replacing the Parking object notifies here, but changes to its Type or Capacity
                ' notify only on the RMPPropertyParking instance.
                Me.RaisePropertyChanged("Parking")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Follows the same single-event pattern as every other class in this namespace, with no
        ''' batching or suppression of notifications.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
