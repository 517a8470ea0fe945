' Defines the XML-serializable request objects for four inquiries, all in one XML namespace: a
' life risk attribute inquiry, an on-demand telematics inquiry, an insurance payment history
' inquiry and a text-for-quote inquiry. Each inquiry root holds a SearchBy object. Data flows down
' from it through nested search types to IdentificationType subjects or VIN string lists, which
' XmlSerializer writes as nested elements in the sequence set by the Order arguments. Every class
' keeps its values in private fields behind properties whose setters store the value and then
' raise INotifyPropertyChanged.PropertyChanged. No state is shared between classes, and the only
' required pairing of calls is setting PhaseSpecified together with Phase.
Option Strict On
Option Explicit On
Option Infer Off
Imports Microsoft.VisualBasic
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Diagnostics.CodeAnalysis
Imports System.Windows.Markup
Imports System.Xml.Serialization
Imports System.Xml
Imports System.ServiceModel

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

''' <summary>
''' AnonymousType:=true maps this class to the unnamed complex type of a schema element rather than
''' to a named type. The chain it starts runs InquiryLifeRiskAttib.SearchBy, then
''' LifeRiskAttibSearchBy.Subjects, then LifeRiskAttibSearchBySubjects.Subject. None of those levels
''' is an array, so a life risk inquiry carries at most one subject.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryLifeRiskAttib
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Stays Nothing until assigned, and a Nothing value leaves the SearchBy element out of the
    ''' serialized XML entirely.
    ''' </summary>
    Private searchByField As LifeRiskAttibSearchBy
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property SearchBy() As LifeRiskAttibSearchBy
        Get
            Return Me.searchByField
        End Get
        Set
            ' The field is written before the event is raised, so a handler that reads SearchBy
            ' from the sender already sees the new value.
            Me.searchByField = value
            ' No comparison with the old value is made, so the event fires on every assignment,
            ' including reassigning the same object.
            Me.RaisePropertyChanged("SearchBy")
        End Set
    End Property
    
    ''' <summary>
    ''' Visual Basic backs this event with a hidden delegate field named PropertyChangedEvent, which
    ''' RaisePropertyChanged reads directly.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each setter calls this with its property name as a literal string, which must match the
    ''' property exactly. Renaming a property without updating the string silently stops listeners
    ''' that filter on PropertyName from reacting.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Copying the delegate into a local before testing it means a handler removed on another
        ' thread between the test and the call cannot leave a null delegate to invoke.
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        ' With no subscribers the delegate is Nothing and nothing happens.
        If (Not (propertyChanged) Is Nothing) Then
            ' Handlers run synchronously on the setter's thread. An exception from a handler
            ' propagates out of the property setter after the field has already changed.
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class LifeRiskAttibSearchBy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Unlike its parent, LifeRiskAttibSearchBy is a named schema type, since its XmlTypeAttribute
    ''' omits AnonymousType; it only wraps the Subjects element.
    ''' </summary>
    Private subjectsField As LifeRiskAttibSearchBySubjects
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Subjects() As LifeRiskAttibSearchBySubjects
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
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class LifeRiskAttibSearchBySubjects
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' XmlElement with Order:=0 and no explicit name writes this as a Subject element inside the
    ''' Subjects wrapper.
    ''' </summary>
    Private subjectField As IdentificationType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Subject() As IdentificationType
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryTelematicsOnDemand
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Neither property in this class has an Order, so XmlSerializer writes SearchBy then OptionId
    ''' in declaration order. Adding Order to only one of them makes the serializer reject the type,
    ''' because explicit ordering must be set on all members or on none.
    ''' </summary>
    Private searchByField As TelematicsOnDemandSearchBy
    
    ''' <summary>
    ''' Optional; when left Nothing, no OptionId element is written.
    ''' </summary>
    Private optionIdField As IdentificationType
    
    '''<remarks/>
    Public Property SearchBy() As TelematicsOnDemandSearchBy
        Get
            Return Me.searchByField
        End Get
        Set
            Me.searchByField = value
            Me.RaisePropertyChanged("SearchBy")
        End Set
    End Property
    
    '''<remarks/>
    Public Property OptionId() As IdentificationType
        Get
            Return Me.optionIdField
        End Get
        Set
            Me.optionIdField = value
            Me.RaisePropertyChanged("OptionId")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class TelematicsOnDemandSearchBy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The three arrays are independent lists, each written as a wrapper element (Subjects,
    ''' LexIdVins, SubjectVins) holding one child per entry, in Order 0, 1, 2. For example, two
    ''' subjects and Nothing for the other arrays produce a Subjects element with two Subject
    ''' children and no other wrappers. An empty array, unlike Nothing, still writes an empty
    ''' wrapper.
    ''' </summary>
    Private subjectsField() As IdentificationType
    
    Private lexIdVinsField() As LexIdVinType
    
    Private subjectVinsField() As SubjectVinType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
     System.Xml.Serialization.XmlArrayItemAttribute("Subject", IsNullable:=false)>  _
    Public Property Subjects() As IdentificationType()
        Get
            Return Me.subjectsField
        End Get
        Set
            ' The array is stored by reference, not copied. Changing its elements later alters
            ' what gets serialized without raising PropertyChanged; only assigning a new array
            ' raises the event.
            Me.subjectsField = value
            Me.RaisePropertyChanged("Subjects")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("LexIdVin", IsNullable:=false)>  _
    Public Property LexIdVins() As LexIdVinType()
        Get
            Return Me.lexIdVinsField
        End Get
        Set
            ' The same reference rule applies here: editing entries of the assigned array does not
            ' notify listeners.
            Me.lexIdVinsField = value
            Me.RaisePropertyChanged("LexIdVins")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=2),  _
     System.Xml.Serialization.XmlArrayItemAttribute("SubjectVin", IsNullable:=false)>  _
    Public Property SubjectVins() As SubjectVinType()
        Get
            Return Me.subjectVinsField
        End Get
        Set
            Me.subjectVinsField = value
            Me.RaisePropertyChanged("SubjectVins")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class LexIdVinType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Pairs one LexId string with the VINs listed under it; LexId is written first (Order 0) and
    ''' the VINs wrapper second (Order 1).
    ''' </summary>
    Private lexIdField As String
    
    ''' <summary>
    ''' Written as a VINs element with one VIN child per string. IsNullable:=false makes the
    ''' serializer skip Nothing entries, so an array of three strings with one Nothing yields two
    ''' VIN elements.
    ''' </summary>
    Private vINsField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property LexId() As String
        Get
            Return Me.lexIdField
        End Get
        Set
            Me.lexIdField = value
            Me.RaisePropertyChanged("LexId")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("VIN", IsNullable:=false)>  _
    Public Property VINs() As String()
        Get
            Return Me.vINsField
        End Get
        Set
            ' Assigning Nothing drops the VINs wrapper from the output, while LexId is still
            ' written if set.
            Me.vINsField = value
            Me.RaisePropertyChanged("VINs")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class SubjectVinType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same shape as LexIdVinType, except the owner of the VIN list is a full IdentificationType
    ''' rather than a LexId string.
    ''' </summary>
    Private subjectField As IdentificationType
    
    Private vINsField() As String
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Subject() As IdentificationType
        Get
            Return Me.subjectField
        End Get
        Set
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
     System.Xml.Serialization.XmlArrayItemAttribute("VIN", IsNullable:=false)>  _
    Public Property VINs() As String()
        Get
            Return Me.vINsField
        End Get
        Set
            ' Like the other array properties, only replacing the array raises PropertyChanged;
            ' element edits go unnoticed.
            Me.vINsField = value
            Me.RaisePropertyChanged("VINs")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryInsurancePaymentHistory
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same two-property layout as InquiryTelematicsOnDemand and likewise without Order, so the
    ''' written elements follow declaration order: SearchBy, then OptionId.
    ''' </summary>
    Private searchByField As InsurancePaymentHistorySearchBy
    
    Private optionIdField As IdentificationType
    
    '''<remarks/>
    Public Property SearchBy() As InsurancePaymentHistorySearchBy
        Get
            Return Me.searchByField
        End Get
        Set
            Me.searchByField = value
            Me.RaisePropertyChanged("SearchBy")
        End Set
    End Property
    
    '''<remarks/>
    Public Property OptionId() As IdentificationType
        Get
            Return Me.optionIdField
        End Get
        Set
            ' OptionId is independent of SearchBy; either may be Nothing, and each missing one is
            ' simply omitted from the XML.
            Me.optionIdField = value
            Me.RaisePropertyChanged("OptionId")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InsurancePaymentHistorySearchBy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A payment history search holds a single subject, not an array, so this object can name only
    ''' one subject.
    ''' </summary>
    Private subjectField As IdentificationType
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property Subject() As IdentificationType
        Get
            Return Me.subjectField
        End Get
        Set
            ' Assigning Nothing here leaves an empty SearchBy element in the request, since the
            ' parent still writes SearchBy when it is set.
            Me.subjectField = value
            Me.RaisePropertyChanged("Subject")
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

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class InquiryTextForQuote
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The elements are written as ShortCode, Keyword, Phase, SearchBy (Order 0 to 3). Each string
    ''' is omitted when Nothing, while an empty string still produces an empty element.
    ''' </summary>
    Private shortCodeField As String
    
    Private keywordField As String
    
    ''' <summary>
    ''' PhaseEnum is a value type, so it always holds a value and cannot signal absence by being
    ''' Nothing; PhaseSpecified fills that role.
    ''' </summary>
    Private phaseField As PhaseEnum
    
    ''' <summary>
    ''' XmlSerializer pairs this flag with Phase through the name PhaseSpecified. When it is False,
    ''' Phase is not written at all; when reading, the serializer sets it True if a Phase element is
    ''' present.
    ''' </summary>
    Private phaseFieldSpecified As Boolean
    
    Private searchByField As TextForQuoteSearchBy
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
    Public Property ShortCode() As String
        Get
            Return Me.shortCodeField
        End Get
        Set
            Me.shortCodeField = value
            Me.RaisePropertyChanged("ShortCode")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
    Public Property Keyword() As String
        Get
            Return Me.keywordField
        End Get
        Set
            Me.keywordField = value
            Me.RaisePropertyChanged("Keyword")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
    Public Property Phase() As PhaseEnum
        Get
            Return Me.phaseField
        End Get
        Set
            ' Setting Phase does not set PhaseSpecified. A caller who assigns Phase but leaves the
            ' flag False produces XML with no Phase element.
            Me.phaseField = value
            Me.RaisePropertyChanged("Phase")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlIgnoreAttribute()>  _
    Public Property PhaseSpecified() As Boolean
        Get
            Return Me.phaseFieldSpecified
        End Get
        Set
            ' XmlIgnore on this property keeps the flag itself out of the XML; it only steers
            ' whether Phase is emitted.
            Me.phaseFieldSpecified = value
            Me.RaisePropertyChanged("PhaseSpecified")
        End Set
    End Property
    
    '''<remarks/>
    <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
    Public Property SearchBy() As TextForQuoteSearchBy
        Get
            Return Me.searchByField
        End Get
        Set
            ' Written last, after Phase, as Order:=3 requires; when Nothing, the request ends
            ' after Phase or whichever earlier element was set.
            Me.searchByField = value
            Me.RaisePropertyChanged("SearchBy")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each class has its own Protected copy of this method, so a derived class can raise its
    ''' base's event, but no class can raise the event of another class here.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class

End Namespace
