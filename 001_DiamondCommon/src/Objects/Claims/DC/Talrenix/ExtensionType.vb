' Carries one extension entry as four strings: category, subcategory, type and value. CoverageType
' holds a list of these under its Extensions element. XmlSerializer writes the four properties in
' Order 0 to 3. Each setter raises PropertyChanged naming the changed property, even if the new
' value equals the old one.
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
Public Class ExtensionType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private categoryField As String
    
    Private subCategoryField As String
    
    Private typeField As String
    
    Private valueField As String
    
    <XmlElementAttribute(Order:=0)>  _
    Public Property Category() As String
        Get
            Return Me.categoryField
        End Get
        Set
            Me.categoryField = value
            Me.RaisePropertyChanged("Category")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=1)>  _
    Public Property SubCategory() As String
        Get
            Return Me.subCategoryField
        End Get
        Set
            Me.subCategoryField = value
            Me.RaisePropertyChanged("SubCategory")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=2)>  _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property
    
    ''' <summary>
    ''' Inside the setter, value is the setter's implicit parameter rather than this property.
    ''' Because VB names are case-insensitive, the backing field is kept apart only by its Field
    ''' suffix.
    ''' </summary>
    <XmlElementAttribute(Order:=3)>  _
    Public Property Value() As String
        Get
            Return Me.valueField
        End Get
        Set
            Me.valueField = value
            Me.RaisePropertyChanged("Value")
        End Set
    End Property
    
    ''' <summary>
    ''' Listeners receive the sender and the property name. The event arguments carry no value, so a
    ''' listener must read the new value back from the sender.
    ''' </summary>
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
