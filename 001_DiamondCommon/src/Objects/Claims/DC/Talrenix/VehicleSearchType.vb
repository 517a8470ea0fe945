' Holds the vehicle criteria of a risk unit search: VIN, model year and make. All three elements
' are written in the policy entity namespace, in Order 0 to 2, while the type itself belongs to
' the message namespace. Each setter stores its value and then raises PropertyChanged with the
' property name.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix

<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class VehicleSearchType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Kept as text and sent unchanged. No length or character check is made here.
    ''' </summary>
    Private vINField As String

    Private yearField As String

    Private makeField As String

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0)> _
    Public Property VIN() As String
        Get
            Return Me.vINField
        End Get
        Set(ByVal value As String)
            Me.vINField = value
            Me.RaisePropertyChanged("VIN")
        End Set
    End Property

    ''' <summary>
    ''' The year is declared as a schema integer but stored as a string, so a value such as 2019
    ''' passes through as the text "2019" without any numeric parsing.
    ''' </summary>
    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", DataType:="integer", Order:=1)> _
    Public Property Year() As String
        Get
            Return Me.yearField
        End Get
        Set(ByVal value As String)
            Me.yearField = value
            Me.RaisePropertyChanged("Year")
        End Set
    End Property

    ''' <summary>
    ''' Make is free text. Any matching on it, such as by case or spelling, is left to the service.
    ''' </summary>
    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=2)> _
    Public Property Make() As String
        Get
            Return Me.makeField
        End Get
        Set(ByVal value As String)
            Me.makeField = value
            Me.RaisePropertyChanged("Make")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Raises the event synchronously with the property name as text. With no handlers attached,
    ''' nothing happens.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
