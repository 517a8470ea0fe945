Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
''' <summary>
''' Answer to a detail search: the one policy found (Nothing when none), the request id echoed
''' back and any error messages.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class DetailSearchResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds the one policy found. It is Nothing when the search found none, and in that case no
    ''' Policy element is written.
    ''' </summary>
    Private policyField As Policy

    Private requestIDField As String

    Private errorMessagesField() As ErrorMessageType

    ''' <summary>
    ''' This element overrides the class's messages namespace with the Policy entity namespace, so a
    ''' reader that matches only on the element name, without its namespace, will not find it.
    ''' </summary>
    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0)> _
    Public Property Policy() As Policy
        Get
            Return Me.policyField
        End Get
        Set(ByVal value As Policy)
            Me.policyField = value
            Me.RaisePropertyChanged("Policy")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property RequestID() As String
        Get
            Return Me.requestIDField
        End Get
        Set(ByVal value As String)
            Me.requestIDField = value
            ' The property and element are named RequestID with a capital D. SummarySearchRequest
            ' uses RequestId, and XML element names are case sensitive.
            Me.RaisePropertyChanged("RequestID")
        End Set
    End Property

    ''' <summary>
    ''' XmlArray writes one wrapper element, ErrorMessages, with one ErrorMessage child per entry.
    ''' Because IsNullable is false, no nil marker is written for an entry of Nothing.
    ''' </summary>
    <XmlArrayAttribute(Order:=2), _
     XmlArrayItemAttribute("ErrorMessage", IsNullable:=false)> _
    Public Property ErrorMessages() As ErrorMessageType()
        Get
            Return Me.errorMessagesField
        End Get
        Set(ByVal value As ErrorMessageType())
            Me.errorMessagesField = value
            Me.RaisePropertyChanged("ErrorMessages")
        End Set
    End Property

    ''' <summary>
    ''' Raised by each setter with the property's name. If no handler is attached, RaiseEvent does
    ''' nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Each PropertyChanged event passes this instance as the sender.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
