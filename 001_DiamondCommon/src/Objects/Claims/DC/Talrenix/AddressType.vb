Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
''' <summary>
''' Postal address of a policy location, in the Policy entity namespace.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310")> _
Public Class AddressType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Backing fields are private, and XmlSerializer reads and writes only the public properties
    ''' below, so the element names come from the property names.
    ''' </summary>
    Private addressLine1Field As String

    Private addressLine2Field As String

    Private cityField As String

    Private stateProvinceField As String

    Private postalCodeField As String

    ''' <summary>
    ''' Order values 0 through 4 fix the element sequence in the XML. XmlSerializer requires that
    ''' once one member uses Order, every serialized member uses it, so a new property needs an
    ''' Order value too.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property AddressLine1() As String
        Get
            Return Me.addressLine1Field
        End Get
        Set(ByVal value As String)
            Me.addressLine1Field = value
            ' The event is raised after every assignment, even when the new value equals the old
            ' one, because no comparison is made first.
            Me.RaisePropertyChanged("AddressLine1")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property AddressLine2() As String
        Get
            Return Me.addressLine2Field
        End Get
        Set(ByVal value As String)
            Me.addressLine2Field = value
            Me.RaisePropertyChanged("AddressLine2")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property City() As String
        Get
            Return Me.cityField
        End Get
        Set(ByVal value As String)
            Me.cityField = value
            Me.RaisePropertyChanged("City")
        End Set
    End Property

    <XmlElementAttribute(Order:=3)> _
    Public Property StateProvince() As String
        Get
            Return Me.stateProvinceField
        End Get
        Set(ByVal value As String)
            Me.stateProvinceField = value
            Me.RaisePropertyChanged("StateProvince")
        End Set
    End Property

    <XmlElementAttribute(Order:=4)> _
    Public Property PostalCode() As String
        Get
            Return Me.postalCodeField
        End Get
        Set(ByVal value As String)
            Me.postalCodeField = value
            ' PostalCode is text, so leading zeros and letters are kept exactly as set.
            Me.RaisePropertyChanged("PostalCode")
        End Set
    End Property

    ''' <summary>
    ''' Raised by each setter with the property's name. If no handler is attached, RaiseEvent does
    ''' nothing.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' This method is Protected, so derived classes can raise the event for their own members.
        ' The event's sender is always this instance.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
