' Holds one property entry of an insurance inquiry for XML exchange in the ruleplan namespace
' declared on the class. It carries scalar text fields, nested objects such as the option id,
' attributes and address, and three arrays. XmlSerializer maps each public property to a child
' element named after the property, in declaration order because no member sets Order, while
' inqPropertyId becomes an attribute. Every setter stores the value and then raises
' PropertyChanged with the property's name, so listeners see each assignment, even one that
' repeats the current value.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsuranceInquiryProperty
        Implements System.ComponentModel.INotifyPropertyChanged

        Private classificationField As String

        Private quoteBackField As String

        Private optionIdField As IdentificationType

        Private attributesField As PropertyAttributes

        ''' <summary>
        ''' The array fields hold the caller's array reference as given. Changing an element in
        ''' place raises no PropertyChanged; only assigning a new array through the property does.
        ''' </summary>
        Private characteristicsField() As PropertyCharacteristic

        Private subjectIdsField() As IdentificationType

        Private addressField As AddressType

        Private descriptionsField() As PropertyDescriptionType

        Private inqPropertyIdField As String

        Public Property Classification() As String
            Get
                Return Me.classificationField
            End Get
            Set(ByVal value As String)
                Me.classificationField = value
                Me.RaisePropertyChanged("Classification")
            End Set
        End Property

        Public Property QuoteBack() As String
            Get
                Return Me.quoteBackField
            End Get
            Set(ByVal value As String)
                Me.quoteBackField = value
                Me.RaisePropertyChanged("QuoteBack")
            End Set
        End Property

        Public Property OptionId() As IdentificationType
            Get
                Return Me.optionIdField
            End Get
            Set(ByVal value As IdentificationType)
                Me.optionIdField = value
                Me.RaisePropertyChanged("OptionId")
            End Set
        End Property

        Public Property Attributes() As PropertyAttributes
            Get
                Return Me.attributesField
            End Get
            Set(ByVal value As PropertyAttributes)
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        ''' <summary>
        ''' Written as a Characteristics wrapper element with one Characteristic child per entry.
        ''' IsNullable False means a null entry is left out rather than written as nil, and a null
        ''' array drops the wrapper entirely.
        ''' </summary>
        <XmlArrayItemAttribute("Characteristic", IsNullable:=False)>
        Public Property Characteristics() As PropertyCharacteristic()
            Get
                Return Me.characteristicsField
            End Get
            Set(ByVal value() As PropertyCharacteristic)
                Me.characteristicsField = value
                Me.RaisePropertyChanged("Characteristics")
            End Set
        End Property

        <XmlArrayItemAttribute("SubjectId", IsNullable:=False)>
        Public Property SubjectIds() As IdentificationType()
            Get
                Return Me.subjectIdsField
            End Get
            Set(ByVal value() As IdentificationType)
                Me.subjectIdsField = value
                Me.RaisePropertyChanged("SubjectIds")
            End Set
        End Property

        Public Property Address() As AddressType
            Get
                Return Me.addressField
            End Get
            Set(ByVal value As AddressType)
                Me.addressField = value
                Me.RaisePropertyChanged("Address")
            End Set
        End Property

        <XmlArrayItemAttribute("Description", IsNullable:=False)>
        Public Property Descriptions() As PropertyDescriptionType()
            Get
                Return Me.descriptionsField
            End Get
            Set(ByVal value() As PropertyDescriptionType)
                Me.descriptionsField = value
                Me.RaisePropertyChanged("Descriptions")
            End Set
        End Property

        ''' <summary>
        ''' The attribute name is the property name as written, so renaming this property changes
        ''' the XML. The xs:ID schema type requires the value to be a valid XML name that is unique
        ''' within the document.
        ''' </summary>
        <XmlAttribute(DataType:="ID")>
        Public Property inqPropertyId() As String
            Get
                Return Me.inqPropertyIdField
            End Get
            Set(ByVal value As String)
                Me.inqPropertyIdField = value
                Me.RaisePropertyChanged("inqPropertyId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event with whatever name string is passed in. Each setter passes a literal
        ''' that must match its property name, or listeners watching that name miss the change.
        ''' RaiseEvent does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
