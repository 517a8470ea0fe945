' Describes the criteria for finding a risk unit: an identifier, a location search block and a
' vehicle search block, serialized in that order. The identifier uses the policy entity namespace,
' while both nested blocks use the message namespace of their own types. Each setter stores its
' value and then raises PropertyChanged. Nothing in this class requires any member to be set or
' restricts how many are set.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class RiskUnitSearchType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private riskUnitIDField As String

    ''' <summary>
    ''' Kept as a reference to a nested object. When it is Nothing, the LocationSearch element is
    ''' left out of the XML.
    ''' </summary>
    Private locationSearchField As LocationSearchType

    ''' <summary>
    ''' Like the location block, this is omitted when Nothing. Its VIN, Year and Make are serialized
    ''' inside a VehicleSearch element at position 2.
    ''' </summary>
    Private vehicleSearchField As VehicleSearchType

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0)> _
    Public Property RiskUnitID() As String
        Get
            Return Me.riskUnitIDField
        End Get
        Set(ByVal value As String)
            Me.riskUnitIDField = value
            Me.RaisePropertyChanged("RiskUnitID")
        End Set
    End Property

    ''' <summary>
    ''' No namespace is given here, so this element takes the message namespace of
    ''' RiskUnitSearchType rather than the policy namespace used by RiskUnitID.
    ''' </summary>
    <XmlElementAttribute(Order:=1)> _
    Public Property LocationSearch() As LocationSearchType
        Get
            Return Me.locationSearchField
        End Get
        Set(ByVal value As LocationSearchType)
            Me.locationSearchField = value
            Me.RaisePropertyChanged("LocationSearch")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property VehicleSearch() As VehicleSearchType
        Get
            Return Me.vehicleSearchField
        End Get
        Set(ByVal value As VehicleSearchType)
            Me.vehicleSearchField = value
            Me.RaisePropertyChanged("VehicleSearch")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
