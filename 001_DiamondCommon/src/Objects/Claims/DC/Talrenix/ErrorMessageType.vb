' Holds one error reported by the search service: the reporting system, a code and readable text.
' Responses carry a list of these entries. Each setter stores its value and then raises
' PropertyChanged with the matching property name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class ErrorMessageType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private errorSystemField As String

    Private errorCodeField As String

    Private errorTextField As String

    ''' <summary>
    ''' Order fixes the element sequence as ErrorSystem, ErrorCode, ErrorText. Any added element
    ''' needs an Order value too.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property ErrorSystem() As String
        Get
            Return Me.errorSystemField
        End Get
        Set(ByVal value As String)
            ' The code is kept as text, so codes are compared as strings, and a value with leading
            ' zeros differs from the same number without them.
            Me.errorSystemField = value
            Me.RaisePropertyChanged("ErrorSystem")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property ErrorCode() As String
        Get
            Return Me.errorCodeField
        End Get
        Set(ByVal value As String)
            Me.errorCodeField = value
            Me.RaisePropertyChanged("ErrorCode")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property ErrorText() As String
        Get
            Return Me.errorTextField
        End Get
        Set(ByVal value As String)
            Me.errorTextField = value
            Me.RaisePropertyChanged("ErrorText")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
