' Carries the inputs of a detail search for one policy and maps them onto an XML message. The
' XmlSerializer reads the Order values and writes the elements in that fixed sequence. Some
' elements are written in the policy entity namespace and the rest in the message namespace of the
' type. Each setter stores the new value and then raises PropertyChanged with the property's name.
' It raises the event even when the new value equals the old one, so bound views see every
' assignment.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class DetailSearchRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private clientNumberField As String

    Private policyNumberField As String

    Private policySourceField As String

    Private lossDateField As String

    ''' <summary>
    ''' Serialized as a RiskUnitList wrapper with one RiskUnitItem child per entry. A Nothing array
    ''' leaves the wrapper out, while an empty array writes it with no children. Because IsNullable
    ''' is False, Nothing entries are skipped rather than written as nil elements.
    ''' </summary>
    Private riskUnitListField() As RiskUnitItemType

    Private requestIdField As String

    <XmlElementAttribute(Order:=0)> _
    Public Property ClientNumber() As String
        Get
            Return Me.clientNumberField
        End Get
        Set(ByVal value As String)
            Me.clientNumberField = value
            Me.RaisePropertyChanged("ClientNumber")
        End Set
    End Property

    ''' <summary>
    ''' Unlike ClientNumber, this element takes the policy entity namespace instead of the type's
    ''' message namespace, so the receiver matches it under that namespace.
    ''' </summary>
    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=1)> _
    Public Property PolicyNumber() As String
        Get
            Return Me.policyNumberField
        End Get
        Set(ByVal value As String)
            Me.policyNumberField = value
            Me.RaisePropertyChanged("PolicyNumber")
        End Set
    End Property

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=2)> _
    Public Property PolicySource() As String
        Get
            Return Me.policySourceField
        End Get
        Set(ByVal value As String)
            Me.policySourceField = value
            Me.RaisePropertyChanged("PolicySource")
        End Set
    End Property

    ''' <summary>
    ''' The loss date stays plain text. No parsing or format check happens here, so callers must
    ''' supply the exact form the service expects.
    ''' </summary>
    <XmlElementAttribute(Order:=3)> _
    Public Property LossDate() As String
        Get
            Return Me.lossDateField
        End Get
        Set(ByVal value As String)
            Me.lossDateField = value
            Me.RaisePropertyChanged("LossDate")
        End Set
    End Property

    <XmlArrayAttribute(Order:=4), _
     XmlArrayItemAttribute("RiskUnitItem", IsNullable:=false)> _
    Public Property RiskUnitList() As RiskUnitItemType()
        Get
            Return Me.riskUnitListField
        End Get
        Set(ByVal value As RiskUnitItemType())
            Me.riskUnitListField = value
            Me.RaisePropertyChanged("RiskUnitList")
        End Set
    End Property

    <XmlElementAttribute(Order:=5)> _
    Public Property RequestId() As String
        Get
            Return Me.requestIdField
        End Get
        Set(ByVal value As String)
            Me.requestIdField = value
            Me.RaisePropertyChanged("RequestId")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected so that derived classes can report their own changes. When no handler is attached,
    ''' RaiseEvent does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
