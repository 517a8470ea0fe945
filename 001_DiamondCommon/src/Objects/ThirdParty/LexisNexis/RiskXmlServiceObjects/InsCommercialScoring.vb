' Plain data classes that XmlSerializer maps to and from the XML elements of a commercial scoring
' result, all in one fixed XML namespace. InsCommercialScoring holds the rest: a messages block
' (InsCCReportMessages, five arrays of InsuranceReportMessage), a model id, a score, an array of
' ReasonCode and a CustomScoreMessages wrapper around one CodeDescType. Each setter stores its
' value and then raises PropertyChanged with the property's own name. This also happens when the
' serializer fills an object while reading XML, so handlers attached before deserialization see
' every assigned element.
Imports System.Diagnostics
Imports System.Web.Services
Imports System.ComponentModel
Imports System.Xml.Serialization
Imports System
Imports System.CodeDom.Compiler
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects 

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CustomScoreMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until assigned; while it is Nothing the serializer writes no CustomScore
        ''' element.
        ''' </summary>
        Private customScoreField As CodeDescType

        <XmlElementAttribute(Order:=0)>  _
        Public Property CustomScore() As CodeDescType
            Get
                Return Me.customScoreField
            End Get
            Set(ByVal value As CodeDescType)
                Me.customScoreField = value
                ' Raised on every assignment, even when the new value equals the old one, since
                ' there is no comparison before the event.
                Me.RaisePropertyChanged("CustomScore")
            End Set
        End Property

        ''' <summary>
        ''' Handlers get the sender and the changed property name; with no handlers attached,
        ''' RaiseEvent does nothing.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so derived classes can report changes through the same event; every setter in
        ''' this class routes through here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class CodeDescType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private descriptionField As String

        ''' <summary>
        ''' Order 0 and Order 1 on Code and Description fix the written element sequence to Code
        ''' then Description.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>  _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                ' No trimming or validation; whatever string arrives, including Nothing or empty,
                ' is kept as is.
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)>  _
        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set(ByVal value As String)
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class ReasonCode
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private textField As String

        ''' <summary>
        ''' With no name in the attribute, the element name comes from the property, so it is
        ''' lowercase "code" and "text" in the XML, unlike the capitalised Code in CodeDescType.
        ''' </summary>
        <XmlElementAttribute(Order:=0)>  _
        Public Property code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                ' The string passed must match the property name exactly, lowercase included,
                ' because listeners compare it against property names.
                Me.RaisePropertyChanged("code")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)>  _
        Public Property text() As String
            Get
                Return Me.textField
            End Get
            Set(ByVal value As String)
                Me.textField = value
                Me.RaisePropertyChanged("text")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsCommercialScoring
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The whole message block; Nothing here means no Messages element is written and none was
        ''' read.
        ''' </summary>
        Private messagesField As InsCCReportMessages

        Private modelIdField As String

        ''' <summary>
        ''' Kept as text, not a number, so callers must parse it themselves and cope with empty or
        ''' non-numeric values.
        ''' </summary>
        Private scoreField As String

        ''' <summary>
        ''' Distinguish Nothing from an empty array: reading XML without a ReasonCodes element
        ''' leaves this Nothing, while an empty wrapper gives a zero-length array.
        ''' </summary>
        Private reasonCodesField() As ReasonCode

        Private customScoreMessagesField As CustomScoreMessages

        <XmlElementAttribute(Order:=0)>  _
        Public Property Messages() As InsCCReportMessages
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsCCReportMessages)
                Me.messagesField = value
                Me.RaisePropertyChanged("Messages")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)>  _
        Public Property ModelId() As String
            Get
                Return Me.modelIdField
            End Get
            Set(ByVal value As String)
                Me.modelIdField = value
                Me.RaisePropertyChanged("ModelId")
            End Set
        End Property

        <XmlElementAttribute(Order:=2)>  _
        Public Property Score() As String
            Get
                Return Me.scoreField
            End Get
            Set(ByVal value As String)
                Me.scoreField = value
                Me.RaisePropertyChanged("Score")
            End Set
        End Property

        ''' <summary>
        ''' XmlArray makes ReasonCodes a wrapper element holding one child per item; IsNullable
        ''' False means Nothing entries are skipped rather than written as nil elements.
        ''' </summary>
        <XmlArrayAttribute(Order:=3),  _
         XmlArrayItemAttribute(IsNullable:=False)>  _
        Public Property ReasonCodes() As ReasonCode()
            Get
                Return Me.reasonCodesField
            End Get
            Set(ByVal value As ReasonCode())
                ' The array reference itself is stored, so changing its items later raises no
                ' PropertyChanged; only assigning a new array does.
                Me.reasonCodesField = value
                Me.RaisePropertyChanged("ReasonCodes")
            End Set
        End Property

        ''' <summary>
        ''' Order 4 puts this element last, after ReasonCodes; reordering these Order values changes
        ''' the XML that is written.
        ''' </summary>
        <XmlElementAttribute(Order:=4)>  _
        Public Property CustomScoreMessages() As CustomScoreMessages
            Get
                Return Me.customScoreMessagesField
            End Get
            Set(ByVal value As CustomScoreMessages)
                Me.customScoreMessagesField = value
                Me.RaisePropertyChanged("CustomScoreMessages")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     DesignerCategoryAttribute("code"),  _
     XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Partial Public Class InsCCReportMessages
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All five arrays share the item type and the same wrapper-plus-Message layout; they
        ''' differ only in which element they map to.
        ''' </summary>
        Private generalField() As InsuranceReportMessage

        Private errorField() As InsuranceReportMessage

        Private warningField() As InsuranceReportMessage

        Private infoField() As InsuranceReportMessage

        Private specificSectionField() As InsuranceReportMessage

        ''' <summary>
        ''' Written as a General wrapper element whose children are each named Message, not
        ''' InsuranceReportMessage.
        ''' </summary>
        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property General() As InsuranceReportMessage()
            Get
                Return Me.generalField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.generalField = value
                Me.RaisePropertyChanged("General")
            End Set
        End Property

        ''' <summary>
        ''' Brackets are needed because Error is a VB keyword; the property, XML element and event
        ''' name are all plain "Error".
        ''' </summary>
        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property [Error]() As InsuranceReportMessage()
            Get
                Return Me.errorField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                ' Setting any of these arrays to Nothing drops its wrapper element entirely on the
                ' next write.
                Me.errorField = value
                Me.RaisePropertyChanged("Error")
            End Set
        End Property

        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Warning() As InsuranceReportMessage()
            Get
                Return Me.warningField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.warningField = value
                Me.RaisePropertyChanged("Warning")
            End Set
        End Property

        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property Info() As InsuranceReportMessage()
            Get
                Return Me.infoField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.infoField = value
                Me.RaisePropertyChanged("Info")
            End Set
        End Property

        ''' <summary>
        ''' Same layout as the other four: SpecificSection wrapper with Message children, Nothing
        ''' items omitted.
        ''' </summary>
        <XmlArrayItemAttribute("Message", IsNullable:=False)>  _
        Public Property SpecificSection() As InsuranceReportMessage()
            Get
                Return Me.specificSectionField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.specificSectionField = value
                Me.RaisePropertyChanged("SpecificSection")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built per change, so each handler receives the
            ' name of the one property just set.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class


End Namespace
