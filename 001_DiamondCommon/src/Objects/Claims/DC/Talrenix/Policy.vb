Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
''' <summary>
''' One policy as the search service returns it: the summary search fills the header, the detail
''' search also the locations, coverages, endorsements and class codes.
''' </summary>
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310")> _
Public Class Policy
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Each backing field is changed only through its property setter, so every change made that
    ''' way raises PropertyChanged.
    ''' </summary>
    Private policyNumberField As String

    Private policySourceField As String

    Private clientNumberField As String

    Private insuredNameField As String

    Private lineOfBusinessField As String

    ''' <summary>
    ''' The effective and expiry dates are kept as plain text with no parsing or checking, so
    ''' whatever format the XML carries comes through unchanged and comparisons on them are text
    ''' comparisons.
    ''' </summary>
    Private dateEffectiveField As String

    Private dateExpireField As String

    ''' <summary>
    ''' The four array fields stay Nothing unless the XML holds the matching wrapper element, so
    ''' callers must check for Nothing before looping over them.
    ''' </summary>
    Private locationsField() As LocationInfoType

    Private coveragesField() As CoverageType

    Private endorsementsField() As EndorsementType

    Private classCodesField() As ClassCodeType

    ''' <summary>
    ''' The Order values 0 to 10 fix the sequence of child elements when reading and writing;
    ''' XmlSerializer requires an Order on every member once any member has one, so a new property
    ''' needs the next number.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property PolicyNumber() As String
        Get
            Return Me.policyNumberField
        End Get
        Set(ByVal value As String)
            ' The field is assigned before the event is raised, so a handler that reads
            ' PolicyNumber sees the new value; the event fires even when the value is unchanged.
            Me.policyNumberField = value
            Me.RaisePropertyChanged("PolicyNumber")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property PolicySource() As String
        Get
            Return Me.policySourceField
        End Get
        Set(ByVal value As String)
            Me.policySourceField = value
            Me.RaisePropertyChanged("PolicySource")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property ClientNumber() As String
        Get
            Return Me.clientNumberField
        End Get
        Set(ByVal value As String)
            Me.clientNumberField = value
            Me.RaisePropertyChanged("ClientNumber")
        End Set
    End Property

    <XmlElementAttribute(Order:=3)> _
    Public Property InsuredName() As String
        Get
            Return Me.insuredNameField
        End Get
        Set(ByVal value As String)
            Me.insuredNameField = value
            Me.RaisePropertyChanged("InsuredName")
        End Set
    End Property

    <XmlElementAttribute(Order:=4)> _
    Public Property LineOfBusiness() As String
        Get
            Return Me.lineOfBusinessField
        End Get
        Set(ByVal value As String)
            Me.lineOfBusinessField = value
            Me.RaisePropertyChanged("LineOfBusiness")
        End Set
    End Property

    <XmlElementAttribute(Order:=5)> _
    Public Property DateEffective() As String
        Get
            Return Me.dateEffectiveField
        End Get
        Set(ByVal value As String)
            Me.dateEffectiveField = value
            Me.RaisePropertyChanged("DateEffective")
        End Set
    End Property

    <XmlElementAttribute(Order:=6)> _
    Public Property DateExpire() As String
        Get
            Return Me.dateExpireField
        End Get
        Set(ByVal value As String)
            Me.dateExpireField = value
            Me.RaisePropertyChanged("DateExpire")
        End Set
    End Property

    ''' <summary>
    ''' The array is written as a Locations element holding one Location element per item; with
    ''' IsNullable false, a Nothing item is left out rather than written as a nil element.
    ''' </summary>
    <XmlArrayAttribute(Order:=7), _
     XmlArrayItemAttribute("Location", IsNullable:=false)> _
    Public Property Locations() As LocationInfoType()
        Get
            Return Me.locationsField
        End Get
        Set(ByVal value As LocationInfoType())
            ' Only replacing the whole array raises Locations; changing an element of the existing
            ' array in place raises no event.
            Me.locationsField = value
            Me.RaisePropertyChanged("Locations")
        End Set
    End Property

    <XmlArrayAttribute(Order:=8), _
     XmlArrayItemAttribute("Coverage", IsNullable:=false)> _
    Public Property Coverages() As CoverageType()
        Get
            Return Me.coveragesField
        End Get
        Set(ByVal value As CoverageType())
            Me.coveragesField = value
            Me.RaisePropertyChanged("Coverages")
        End Set
    End Property

    <XmlArrayAttribute(Order:=9), _
     XmlArrayItemAttribute("Endorsement", IsNullable:=false)> _
    Public Property Endorsements() As EndorsementType()
        Get
            Return Me.endorsementsField
        End Get
        Set(ByVal value As EndorsementType())
            Me.endorsementsField = value
            Me.RaisePropertyChanged("Endorsements")
        End Set
    End Property

    <XmlArrayAttribute(Order:=10), _
     XmlArrayItemAttribute("ClassCode", IsNullable:=false)> _
    Public Property ClassCodes() As ClassCodeType()
        Get
            Return Me.classCodesField
        End Get
        Set(ByVal value As ClassCodeType())
            Me.classCodesField = value
            Me.RaisePropertyChanged("ClassCodes")
        End Set
    End Property

    ''' <summary>
    ''' Listeners get the property name as text, so the names passed to RaisePropertyChanged must
    ''' match the property names exactly for bindings to refresh.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, so a derived class can raise notifications for its own properties through the
    ''' same event.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so setters work without listeners.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
