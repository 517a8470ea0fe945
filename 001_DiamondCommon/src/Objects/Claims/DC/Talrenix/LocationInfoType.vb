' Pairs a location type and a building identifier with an AddressType. XmlSerializer writes the
' three as elements in Order 0 to 2. Each setter stores its value and raises PropertyChanged with
' the property's name.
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
Public Class LocationInfoType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private typeField As String
    
    Private buildingIdField As String
    
    Private addressField As AddressType
    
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
    Public Property BuildingId() As String
        Get
            Return Me.buildingIdField
        End Get
        Set
            Me.buildingIdField = value
            Me.RaisePropertyChanged("BuildingId")
        End Set
    End Property
    
    ''' <summary>
    ''' Only assigning Address raises this object's event. The setter attaches no handler to the
    ''' assigned value, so changes made through that value are not reported here.
    ''' </summary>
    <XmlElementAttribute(Order:=2)>  _
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set
            Me.addressField = value
            Me.RaisePropertyChanged("Address")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each call builds a new PropertyChangedEventArgs, even when nobody is subscribed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
