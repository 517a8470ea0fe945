' Holds the result of a summary search: the matching policies, the request identifier, a policy
' count and any error messages, serialized in that order. The Policies array sits in the policy
' entity namespace, while the other members use the message namespace. Each setter stores its
' value and then raises PropertyChanged. PolicyCnt is never compared with the length of Policies,
' so the two can disagree.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class SummarySearchResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each Policy is written as its own item element inside the Policies wrapper. Nothing items
    ''' are skipped because IsNullable is False.
    ''' </summary>
    Private policiesField() As Diamond.Common.Objects.Claims.DC.Talrenix.Policy

    Private requestIDField As String

    Private policyCntField As String

    Private errorMessagesField() As ErrorMessageType

    <XmlArrayAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0), _
     XmlArrayItemAttribute(IsNullable:=false)> _
    Public Property Policies() As Policy()
        Get
            Return Me.policiesField
        End Get
        Set(ByVal value As Policy())
            Me.policiesField = value
            Me.RaisePropertyChanged("Policies")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property RequestID() As String
        Get
            Return Me.requestIDField
        End Get
        Set(ByVal value As String)
            Me.requestIDField = value
            Me.RaisePropertyChanged("RequestID")
        End Set
    End Property

    ''' <summary>
    ''' The schema type is integer, but the value is held as a string. Callers parse it themselves
    ''' and should handle Nothing or non-numeric text, since no conversion happens here.
    ''' </summary>
    <XmlElementAttribute(DataType:="integer", Order:=2)> _
    Public Property PolicyCnt() As String
        Get
            Return Me.policyCntField
        End Get
        Set(ByVal value As String)
            Me.policyCntField = value
            Me.RaisePropertyChanged("PolicyCnt")
        End Set
    End Property

    ''' <summary>
    ''' When this array is Nothing or empty, the XML carries no ErrorMessage entries. Callers check
    ''' both the Policies array and this one to tell a failed search from an empty one.
    ''' </summary>
    <XmlArrayAttribute(Order:=3), _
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

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
