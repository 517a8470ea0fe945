' Holds one limit: a type, what it applies to, a Decimal amount and a comment. XmlSerializer
' writes them as elements in Order 0 to 3. CoverageType carries these in its Limits list, and each
' setter raises PropertyChanged with the property name.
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
Public Class LimitType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private typeField As String
    
    Private appliesToField As String
    
    ''' <summary>
    ''' A Decimal defaults to 0 and has no companion Specified flag. As a result, the Amount element
    ''' is always written, and an absent element reads back as 0, the same as an explicit zero.
    ''' </summary>
    Private amountField As Decimal
    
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
    ''' XmlSerializer writes a Decimal in invariant culture, so 2500.5 appears as 2500.5 whatever
    ''' the machine locale. Text that is not a valid number makes deserialization throw.
    ''' </summary>
    <XmlElementAttribute(Order:=2)>  _
    Public Property Amount() As Decimal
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
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
