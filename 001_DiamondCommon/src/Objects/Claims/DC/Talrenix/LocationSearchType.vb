Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization


Namespace Objects.Claims.DC.Talrenix
''' <summary>
''' Holds a location search criterion made of a building identifier and an optional address, written
''' as XML elements in the Policy entity namespace with BuildingId before Address, and raises
''' PropertyChanged on every property assignment so bound listeners can refresh.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class LocationSearchType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' When this is Nothing, XmlSerializer writes no BuildingId element.
    ''' </summary>
    Private buildingIdField As String

    ''' <summary>
    ''' When this is Nothing, no Address element is written and only BuildingId is sent.
    ''' </summary>
    Private addressField As AddressType

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0)> _
    Public Property BuildingId() As String
        Get
            Return Me.buildingIdField
        End Get
        Set(ByVal value As String)
            Me.buildingIdField = value
            ' Raised on every assignment, even when the new value equals the old one, so listeners
            ' can get repeated notifications.
            Me.RaisePropertyChanged("BuildingId")
        End Set
    End Property

    ''' <summary>
    ''' The Address element uses the Policy entity namespace. Its child elements follow
    ''' AddressType's own mapping.
    ''' </summary>
    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=1)> _
    Public Property Address() As AddressType
        Get
            Return Me.addressField
        End Get
        Set(ByVal value As AddressType)
            Me.addressField = value
            ' The string passed must match the property name exactly, or listeners filtering on
            ' Address miss the change.
            Me.RaisePropertyChanged("Address")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' With no handlers attached, RaiseEvent does nothing, so setting properties before anyone
        ' subscribes is harmless.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
