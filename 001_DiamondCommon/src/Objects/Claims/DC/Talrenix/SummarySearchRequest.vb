Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
''' <summary>
''' Summary search criteria: PolicyNumber uses the Policy entity namespace, the rest the messages
''' namespace, like DetailSearchRequest.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class SummarySearchRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Private fields back the public properties. Only the properties, in their Order sequence, are
    ''' written to the request.
    ''' </summary>
    Private clientNumberField As String

    Private policyNumberField As String

    Private lossDateField As String

    Private riskUnitSearchField As RiskUnitSearchType

    Private requestIdField As String

    ''' <summary>
    ''' Order 0. The five elements are written in the order ClientNumber, PolicyNumber, LossDate,
    ''' RiskUnitSearch, RequestId, and XmlSerializer needs an Order on every member once one has it.
    ''' </summary>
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
    ''' Only this element is placed in the Policy entity namespace. The others use the messages
    ''' namespace from the class, so moving it to another namespace changes the XML it produces.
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

    ''' <summary>
    ''' The loss date is plain text, not a date type, so the serializer does no date formatting. The
    ''' caller must set the text in the form the service expects.
    ''' </summary>
    <XmlElementAttribute(Order:=2)> _
    Public Property LossDate() As String
        Get
            Return Me.lossDateField
        End Get
        Set(ByVal value As String)
            Me.lossDateField = value
            Me.RaisePropertyChanged("LossDate")
        End Set
    End Property

    ''' <summary>
    ''' A nested criteria object. When it is Nothing, no RiskUnitSearch element is written.
    ''' </summary>
    <XmlElementAttribute(Order:=3)> _
    Public Property RiskUnitSearch() As RiskUnitSearchType
        Get
            Return Me.riskUnitSearchField
        End Get
        Set(ByVal value As RiskUnitSearchType)
            Me.riskUnitSearchField = value
            Me.RaisePropertyChanged("RiskUnitSearch")
        End Set
    End Property

    ''' <summary>
    ''' Note the casing, RequestId. The element name follows the property name, while
    ''' DetailSearchResponse uses RequestID.
    ''' </summary>
    <XmlElementAttribute(Order:=4)> _
    Public Property RequestId() As String
        Get
            Return Me.requestIdField
        End Get
        Set(ByVal value As String)
            Me.requestIdField = value
            ' Each setter raises PropertyChanged after assigning, with no check for an unchanged
            ' value.
            Me.RaisePropertyChanged("RequestId")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This method is Protected, so derived classes can raise PropertyChanged for their own
        ' members. If nothing has subscribed, the call has no effect.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
