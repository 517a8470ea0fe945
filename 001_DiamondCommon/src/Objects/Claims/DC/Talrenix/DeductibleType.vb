' Holds one deductible: its type, what it applies to, an amount and a comment, all as strings.
' XmlSerializer writes them as elements in Order 0 to 3. Each setter stores the value and raises
' PropertyChanged with the property name, whether or not the value actually changed. CoverageType
' carries these in its Deductibles list.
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
Public Class DeductibleType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private typeField As String
    
    Private appliesToField As String
    
    Private amountField As String
    
    Private commentField As String
    
    <XmlElementAttribute(Order:=0)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=1)>  _
    Public Property AppliesTo() As String
        Get
            Return Me.appliesToField
        End Get
        Set
            Me.appliesToField = value
            Me.RaisePropertyChanged("AppliesTo")
        End Set
    End Property
    
    ''' <summary>
    ''' Amount is text here, unlike LimitType.Amount, which is Decimal. No numeric parsing happens,
    ''' so a value such as "1,000" is kept exactly as read.
    ''' </summary>
    <XmlElementAttribute(Order:=2)>  _
    Public Property Amount() As String
        Get
            Return Me.amountField
        End Get
        Set
            Me.amountField = value
            Me.RaisePropertyChanged("Amount")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=3)>  _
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
    ''' This is Protected so a derived type can raise the event for its own members. When no
    ''' handlers are attached, RaiseEvent does nothing.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
