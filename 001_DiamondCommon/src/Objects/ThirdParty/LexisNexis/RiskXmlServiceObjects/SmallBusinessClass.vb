' Defines classes that XmlSerializer maps to and from inquiry request XML: rooftop, address-finder
' and current-carrier inquiries, their search criteria, a top-level Request and a SOAP fault
' payload. The types nest by reference. An inquiry holds a SearchBy object, and that object holds
' subjects or an address as IdentificationType values. The XmlType namespaces and the Order,
' XmlArray and XmlArrayItem attributes fix element names, nesting and order. Every property setter
' stores its value and then calls its class's RaisePropertyChanged, so listeners see each
' assignment, including assignments XmlSerializer makes while reading a document.
#Region "Options"
Option Strict Off
Option Explicit On
#End Region

Imports System.Web.Services
Imports System.Xml.Serialization
Imports System.Diagnostics.CodeAnalysis
Imports System.ComponentModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
#Region "XML Types"
#Region "New Additions"
#Region "Rooftop"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class TextForQuoteSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing array for Subjects. When it is Nothing, no Subjects wrapper element is written,
        ''' because XmlArray is not marked nullable.
        ''' </summary>
        Private subjectsField() As IdentificationType

        ''' <summary>
        ''' XmlArray writes one wrapper element named Subjects with a Subject child per item, and
        ''' IsNullable False keeps Nothing entries from being written as nil elements. Once Order is
        ''' used, XmlSerializer requires it on every serialized member of the class, so a new
        ''' property added here without Order makes building the serializer fail.
        ''' </summary>
        <XmlArray(Order:=0), XmlArrayItem("Subject", IsNullable:=False)> _
        Public Property Subjects() As IdentificationType()
            Get
                ' Returns the stored array itself, so replacing an item in place changes this
                ' object without raising PropertyChanged.
                Return Me.subjectsField
            End Get
            Set(value As IdentificationType())
                Me.subjectsField = value
                ' Raised after the store so handlers read the new value. It is raised on every
                ' assignment, even when the value is unchanged.
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <summary>
        ''' VB creates a hidden backing field named PropertyChangedEvent for this event, and
        ''' RaisePropertyChanged reads that field directly.
        ''' </summary>
        Public Event PropertyChanged As _
         System.ComponentModel.PropertyChangedEventHandler Implements _
         System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local so the null test and the call see the same list,
            ' even if another thread removes the last subscriber in between.
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            ' Is and = share precedence and are evaluated left to right, so this reads
            ' (changedHandler Is Nothing) = False, which is the same as IsNot Nothing.
            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     XmlType(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryCurrentCarrier
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This class puts no Order on its members, so XmlSerializer writes them in declaration
        ''' order: Parameters, then SearchBy.
        ''' </summary>
        Private parametersField() As ParameterType
        Private searchByField As InquiryCurrentCarrierSearchBy

        ''' <summary>
        ''' With XmlArrayItem but no XmlArray, the wrapper element takes the property name
        ''' Parameters, and each item is written as a Parameter child. Nothing items are skipped.
        ''' </summary>
        <XmlArrayItem("Parameter", IsNullable:=False)> _
        Public Property Parameters() As ParameterType()

            Get
                Return Me.parametersField
            End Get
            Set(value As ParameterType())
                Me.parametersField = value
                ' Replacing the whole array raises this event, but adding to or changing the
                ' existing array does not.
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a SearchBy element holding the criteria object. When it is Nothing, the
        ''' element is omitted.
        ''' </summary>
        Public Property SearchBy() As InquiryCurrentCarrierSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As InquiryCurrentCarrierSearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As _
         System.ComponentModel.PropertyChangedEventHandler Implements _
         System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryCurrentCarrierSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unlike TextForQuoteSearchBy and AddressFinderSearchBy, which hold arrays, this holds one
        ''' Subjects object that wraps a single Subject, so only one identification can be sent.
        ''' </summary>
        Private subjectsField As InquiryCurrentCarrierSearchBySubjects

        ''' <summary>
        ''' Order 0 on the only member keeps this class consistent with XmlSerializer's rule that
        ''' any Order use must cover all serialized members.
        ''' </summary>
        <XmlElement(Order:=0)> _
        Public Property Subjects() As InquiryCurrentCarrierSearchBySubjects
            Get
                Return Me.subjectsField
            End Get
            Set(value As InquiryCurrentCarrierSearchBySubjects)
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As _
         System.ComponentModel.PropertyChangedEventHandler Implements _
         System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
        Serializable(), _
        System.ComponentModel.DesignerCategoryAttribute("code"), _
        System.Diagnostics.DebuggerStepThroughAttribute(), _
        System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryCurrentCarrierSearchBySubjects
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The single identification sent under Subjects. When it is Nothing, no Subject element is
        ''' written.
        ''' </summary>
        Private subjectField As IdentificationType

        ''' <summary>
        ''' An explicit element attribute with Order 0. This type is anonymous, so it is written
        ''' inline inside its parent element and has no named schema type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Subject() As IdentificationType
            Get
                Return Me.subjectField
            End Get
            Set(value As IdentificationType)
                Me.subjectField = value
                Me.RaisePropertyChanged("Subject")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            ' Uses the IsNot form of the same null test used by the other classes, and it behaves
            ' identically.
            If (changedHandler IsNot Nothing) Then
                changedHandler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If

        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryAddressFinder
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Criteria for the address-finder inquiry. It is the only member, so the inquiry element
        ''' contains just SearchBy.
        ''' </summary>
        Private searchByField As AddressFinderSearchBy

        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property SearchBy() As AddressFinderSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As AddressFinderSearchBy)
                Me.searchByField = value
                ' Notification goes out after the reference is stored. Changes made later inside
                ' the AddressFinderSearchBy object raise only that object's own events.
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Event PropertyChanged As _
         System.ComponentModel.PropertyChangedEventHandler Implements _
         System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class AddressFinderSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same shape as TextForQuoteSearchBy: a wrapped list of Subject elements. It is kept as a
        ''' separate named type in the same namespace.
        ''' </summary>
        Private subjectsField() As IdentificationType

        <XmlArray(Order:=0), XmlArrayItem("Subject", IsNullable:=False)> _
        Public Property Subjects() As IdentificationType()
            Get
                Return Me.subjectsField
            End Get
            Set(value As IdentificationType())
                ' Stores the caller's array reference. A caller that keeps and later edits that
                ' array changes what will be serialized.
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As _
                System.ComponentModel.PropertyChangedEventHandler Implements _
                System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class InquiryRooftop
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' InquiryRooftop has no Order attributes, so its elements are written in field declaration
        ''' order: SearchBy, PolicyNumber, Parameters, OptionId.
        ''' </summary>
        Private searchByField As RooftopSearchBy

        ''' <summary>
        ''' Plain string element. Nothing omits the PolicyNumber element, while an empty string
        ''' writes an empty element.
        ''' </summary>
        Private policyNumberField As String

        ''' <summary>
        ''' Serialized as a Parameters wrapper with Parameter children, as in InquiryCurrentCarrier.
        ''' Nothing items are skipped.
        ''' </summary>
        Private parametersField() As ParameterType

        ''' <summary>
        ''' A single IdentificationType written as an OptionId element. When it is Nothing, the
        ''' element is omitted.
        ''' </summary>
        Private optionIdField As IdentificationType

        Public Property SearchBy() As RooftopSearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As RooftopSearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return Me.policyNumberField
            End Get
            Set(value As String)
                Me.policyNumberField = value
                Me.RaisePropertyChanged("PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' An Order value added here would require adding Order to the other three members as well,
        ''' or XmlSerializer rejects the type.
        ''' </summary>
        <XmlArrayItem("Parameter", IsNullable:=False)> _
        Public Property Parameters() As ParameterType()
            Get
                Return Me.parametersField
            End Get
            Set(value As ParameterType())
                Me.parametersField = value
                Me.RaisePropertyChanged("Parameters")
            End Set
        End Property

        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(value As IdentificationType)
                Me.optionIdField = value
                ' Notifies after the store, and only for this whole-object assignment, not for
                ' later edits inside the IdentificationType.
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Event PropertyChanged As _
            System.ComponentModel.PropertyChangedEventHandler Implements _
            System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable, _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class RooftopSearchBy
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The address to look up, held as a single IdentificationType rather than a list, so one
        ''' rooftop request carries one address.
        ''' </summary>
        Private addressField As IdentificationType

        ''' <summary>
        ''' Order 0 on the only serialized member satisfies XmlSerializer's all-or-none Order rule
        ''' for this class.
        ''' </summary>
        <XmlElement(Order:=0)> _
        Public Property Address() As IdentificationType
            Get
                Return Me.addressField
            End Get
            Set(value As IdentificationType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        Public Event PropertyChanged As _
         System.ComponentModel.PropertyChangedEventHandler Implements _
         System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
#End Region

#Region "SOAP Fault"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsmultiproduct:wsinsmultiproduct")> _
    Partial Public Class SOAPFaultInfo
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Fault details live under a different XML namespace from the other classes here, so this
        ''' type cannot share an element namespace with them.
        ''' </summary>
        Private codeField As String

        Private messageField As String

        ''' <summary>
        ''' Form Unqualified writes the code element with no namespace, even though the type itself
        ''' has a namespace. Order 0 and Order 1 put code before message in the written XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)> _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(value As String)
                Me.codeField = value
                ' The event name is lowercase to match the property name, so listeners that
                ' compare names as strings must use "code".
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        ''' <summary>
        ''' Also unqualified, and it must keep Order 1 so it stays after code. Giving both members
        ''' the same Order value would make the serializer reject the type.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)> _
        Public Property message() As String
            Get
                Return Me.messageField
            End Get
            Set(value As String)
                Me.messageField = value
                ' Raised with "message" after storing, the same pattern as code.
                Me.RaisePropertyChanged("message")
            End Set
        End Property

        Public Event PropertyChanged As _
               System.ComponentModel.PropertyChangedEventHandler Implements _
               System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class
#End Region
#End Region
#Region "Private Element New Additions"
#Region "Roof Top"
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     Serializable(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class Request
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Request fields carry no XmlElement or Order attributes, so elements follow declaration
        ''' order, from RequesterInformation through Products.
        ''' </summary>
        Private requesterInformationField As RequesterInformation

        Private transactionDetailsField As TransactionDetails

        Private returnFormatField As ResultReturnFormat

        ''' <summary>
        ''' XmlSerializer pairs this flag with ReturnFormat by the Specified naming pattern. It
        ''' decides whether the ReturnFormat element is written and records whether it was present
        ''' on read.
        ''' </summary>
        Private returnFormatFieldSpecified As Boolean

        Private searchByField As SearchBy

        Private reportTypeField As String

        Private productOptionsField As ProductOptions

        Private productsField As ProductChoiceType

        Public Property RequesterInformation() As RequesterInformation
            Get
                Return Me.requesterInformationField
            End Get
            Set(value As RequesterInformation)
                Me.requesterInformationField = value
                Me.RaisePropertyChanged("RequesterInformation")
            End Set
        End Property

        Public Property TransactionDetails() As TransactionDetails
            Get
                Return Me.transactionDetailsField
            End Get
            Set(value As TransactionDetails)
                Me.transactionDetailsField = value
                Me.RaisePropertyChanged("TransactionDetails")
            End Set
        End Property

        ''' <summary>
        ''' Assigning ReturnFormat alone does not set ReturnFormatSpecified. A caller that sets only
        ''' ReturnFormat and leaves the flag False sends no ReturnFormat element, so both must be
        ''' set.
        ''' </summary>
        Public Property ReturnFormat() As ResultReturnFormat
            Get
                Return Me.returnFormatField
            End Get
            Set(value As ResultReturnFormat)
                Me.returnFormatField = value
                Me.RaisePropertyChanged("ReturnFormat")
            End Set
        End Property

        ''' <summary>
        ''' XmlIgnore keeps the flag itself out of the XML. When reading, XmlSerializer sets it True
        ''' if a ReturnFormat element was present.
        ''' </summary>
        <XmlIgnoreAttribute()> _
        Public Property ReturnFormatSpecified() As Boolean
            Get
                Return Me.returnFormatFieldSpecified
            End Get
            Set(value As Boolean)
                Me.returnFormatFieldSpecified = value
                ' Raises its own notification separate from ReturnFormat, so setting both the
                ' value and the flag produces two PropertyChanged events.
                Me.RaisePropertyChanged("ReturnFormatSpecified")
            End Set
        End Property

        ''' <summary>
        ''' Holds the shared SearchBy type, which is distinct from the per-inquiry RooftopSearchBy,
        ''' AddressFinderSearchBy and InquiryCurrentCarrierSearchBy classes above.
        ''' </summary>
        Public Property SearchBy() As SearchBy
            Get
                Return Me.searchByField
            End Get
            Set(value As SearchBy)
                Me.searchByField = value
                Me.RaisePropertyChanged("SearchBy")
            End Set
        End Property

        ''' <summary>
        ''' Plain string element. Nothing omits ReportType from the request.
        ''' </summary>
        Public Property ReportType() As String
            Get
                Return Me.reportTypeField
            End Get
            Set(value As String)
                Me.reportTypeField = value
                Me.RaisePropertyChanged("ReportType")
            End Set
        End Property

        ''' <summary>
        ''' Written as a ProductOptions element. When it is Nothing, the element is omitted.
        ''' </summary>
        Public Property ProductOptions() As ProductOptions
            Get
                Return Me.productOptionsField
            End Get
            Set(value As ProductOptions)
                Me.productOptionsField = value
                Me.RaisePropertyChanged("ProductOptions")
            End Set
        End Property

        ''' <summary>
        ''' Written as a Products element after ProductOptions, because member order follows
        ''' declaration order here.
        ''' </summary>
        Public Property Products() As ProductChoiceType
            Get
                Return Me.productsField
            End Get
            Set(value As ProductChoiceType)
                Me.productsField = value
                Me.RaisePropertyChanged("Products")
            End Set
        End Property

        Public Event PropertyChanged As _
                 System.ComponentModel.PropertyChangedEventHandler Implements _
                 System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same handler-copy and null test as the other classes. With no subscribers, as during
        ''' XmlSerializer reads into a new object, the call does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim changedHandler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent

            If changedHandler Is Nothing = False Then
                changedHandler(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub

    End Class

#End Region
#End Region
#End Region

End Namespace
