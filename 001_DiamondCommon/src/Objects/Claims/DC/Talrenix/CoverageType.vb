' Describes one coverage: its type and description, its line and subline of business, three dates
' kept as raw strings, and three wrapped lists of LimitType, DeductibleType and ExtensionType
' items. XmlSerializer writes the ten properties as elements in Order 0 to 9. Each array goes
' inside a wrapper element named after the property, with one child element per item. Every setter
' stores the value and raises PropertyChanged with the matching name. Listeners learn of a list
' change only when the whole array is replaced.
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
Public Class CoverageType
    Inherits Object
    Implements INotifyPropertyChanged
    
    Private typeField As String
    
    Private descriptionField As String
    
    Private lineOfBusinessField As String
    
    Private subLineOfBusinessField As String
    
    ''' <summary>
    ''' The dates are held as text with no parsing or format check, so each value round-trips
    ''' exactly as written in the XML and no date validation happens here.
    ''' </summary>
    Private dateEffectiveField As String
    
    Private dateExpireField As String
    
    Private dateCancelField As String
    
    ''' <summary>
    ''' The setter stores the array reference it is given. Assigning an item inside it, such as
    ''' Limits(0) = x, raises no event, because only the property setter calls RaisePropertyChanged.
    ''' </summary>
    Private limitsField() As LimitType
    
    Private deductiblesField() As DeductibleType
    
    Private extensionsField() As ExtensionType
    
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
    Public Property LineOfBusiness() As String
        Get
            Return Me.lineOfBusinessField
        End Get
        Set
            Me.lineOfBusinessField = value
            Me.RaisePropertyChanged("LineOfBusiness")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=3)>  _
    Public Property SubLineOfBusiness() As String
        Get
            Return Me.subLineOfBusinessField
        End Get
        Set
            Me.subLineOfBusinessField = value
            Me.RaisePropertyChanged("SubLineOfBusiness")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=4)>  _
    Public Property DateEffective() As String
        Get
            Return Me.dateEffectiveField
        End Get
        Set
            Me.dateEffectiveField = value
            Me.RaisePropertyChanged("DateEffective")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=5)>  _
    Public Property DateExpire() As String
        Get
            Return Me.dateExpireField
        End Get
        Set
            Me.dateExpireField = value
            Me.RaisePropertyChanged("DateExpire")
        End Set
    End Property
    
    <XmlElementAttribute(Order:=6)>  _
    Public Property DateCancel() As String
        Get
            Return Me.dateCancelField
        End Get
        Set
            Me.dateCancelField = value
            Me.RaisePropertyChanged("DateCancel")
        End Set
    End Property
    
    ''' <summary>
    ''' This is written as a Limits element holding one Limit element per item. IsNullable false
    ''' means null entries are not written as nil elements. A Nothing array writes no Limits
    ''' element, and reading XML without one leaves the property Nothing rather than an empty array.
    ''' </summary>
    <XmlArrayAttribute(Order:=7),  _
     XmlArrayItemAttribute("Limit", IsNullable:=false)>  _
    Public Property Limits() As LimitType()
        Get
            Return Me.limitsField
        End Get
        Set
            Me.limitsField = value
            Me.RaisePropertyChanged("Limits")
        End Set
    End Property
    
    <XmlArrayAttribute(Order:=8),  _
     XmlArrayItemAttribute("Deductible", IsNullable:=false)>  _
    Public Property Deductibles() As DeductibleType()
        Get
            Return Me.deductiblesField
        End Get
        Set
            Me.deductiblesField = value
            Me.RaisePropertyChanged("Deductibles")
        End Set
    End Property
    
    ''' <summary>
    ''' Extensions follows the same wrapper pattern with Extension items, so an empty array
    ''' round-trips as an empty Extensions element.
    ''' </summary>
    <XmlArrayAttribute(Order:=9),  _
     XmlArrayItemAttribute("Extension", IsNullable:=false)>  _
    Public Property Extensions() As ExtensionType()
        Get
            Return Me.extensionsField
        End Get
        Set
            Me.extensionsField = value
            Me.RaisePropertyChanged("Extensions")
        End Set
    End Property
    
    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Each name string must match its property name exactly. If a property is renamed without
    ''' updating its string, listeners keep watching a name that is never raised.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
