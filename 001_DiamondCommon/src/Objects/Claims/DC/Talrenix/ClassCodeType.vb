' Holds a class code with its description and a free-text comment. XmlSerializer writes them as
' child elements in a fixed order under the type's XML namespace. Each setter stores the value and
' then raises PropertyChanged with that property's own name, so a bound view or listener sees
' every assignment.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 SerializableAttribute(),  _
 DebuggerStepThroughAttribute(),  _
 DesignerCategoryAttribute("code"),  _
 XmlTypeAttribute(Namespace:="http://insurer.example/claims/entities/Policy/v1310")>  _
Public Class ClassCodeType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private codeField As String
    
    Private descriptionField As String
    
    Private commentField As String
    
    ''' <summary>
    ''' Order 0, 1 and 2 fix the element sequence on both write and read. Once any member uses
    ''' Order, XmlSerializer requires it on every serialized member.
    ''' </summary>
    <XmlElementAttribute(Order:=0)>  _
    Public Property Code() As String
        Get
            Return Me.codeField
        End Get
        Set
            Me.codeField = value
            Me.RaisePropertyChanged("Code")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=1)>  _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=2)>  _
    Public Property Comment() As String
        Get
            Return Me.commentField
        End Get
        Set
            Me.commentField = value
            Me.RaisePropertyChanged("Comment")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' With no handlers attached, RaiseEvent in VB does nothing, so no null check is needed before
    ''' raising.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
