' Describes one endorsement on a policy as an XML entity in the policy namespace. It holds a type,
' a description, effective and expiry dates, a document reference, a comment and a list of
' extensions. The XmlSerializer writes the members in the sequence given by their Order values,
' from 0 through 6. Every setter assigns the backing field first and then raises PropertyChanged.
' Because of that order, a handler that reads the property inside the event always sees the new
' value.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310")> _
Public Class EndorsementType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private typeField As String

    Private descriptionField As String

    ''' <summary>
    ''' Both dates are kept as unparsed strings. Nothing here checks their format or that DateExpire
    ''' falls after DateEffective, so callers must check them.
    ''' </summary>
    Private dateEffectiveField As String

    Private dateExpireField As String

    Private documentIdField As String

    Private commentField As String

    ''' <summary>
    ''' Written as an Extensions wrapper element with one Extension child per item. A Nothing array
    ''' omits the wrapper entirely, and Nothing items are dropped because IsNullable is False.
    ''' </summary>
    Private extensionsField() As ExtensionType

    ''' <summary>
    ''' Every serialized member carries an Order. The XmlSerializer rejects a type in which only
    ''' some members are ordered, so any new property needs the next number, here 7.
    ''' </summary>
    <XmlElementAttribute(Order:=0)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property

    <XmlElementAttribute(Order:=1)> _
    Public Property Description() As String
        Get
            Return Me.descriptionField
        End Get
        Set(ByVal value As String)
            Me.descriptionField = value
            Me.RaisePropertyChanged("Description")
        End Set
    End Property

    <XmlElementAttribute(Order:=2)> _
    Public Property DateEffective() As String
        Get
            Return Me.dateEffectiveField
        End Get
        Set(ByVal value As String)
            Me.dateEffectiveField = value
            Me.RaisePropertyChanged("DateEffective")
        End Set
    End Property

    <XmlElementAttribute(Order:=3)> _
    Public Property DateExpire() As String
        Get
            Return Me.dateExpireField
        End Get
        Set(ByVal value As String)
            Me.dateExpireField = value
            Me.RaisePropertyChanged("DateExpire")
        End Set
    End Property

    <XmlElementAttribute(Order:=4)> _
    Public Property DocumentId() As String
        Get
            Return Me.documentIdField
        End Get
        Set(ByVal value As String)
            Me.documentIdField = value
            Me.RaisePropertyChanged("DocumentId")
        End Set
    End Property

    <XmlElementAttribute(Order:=5)> _
    Public Property Comment() As String
        Get
            Return Me.commentField
        End Get
        Set(ByVal value As String)
            Me.commentField = value
            Me.RaisePropertyChanged("Comment")
        End Set
    End Property

    <XmlArrayAttribute(Order:=6), _
     XmlArrayItemAttribute("Extension", IsNullable:=false)> _
    Public Property Extensions() As ExtensionType()
        Get
            Return Me.extensionsField
        End Get
        Set(ByVal value As ExtensionType())
            Me.extensionsField = value
            Me.RaisePropertyChanged("Extensions")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Fires synchronously on the caller's thread, once for each set call, with the property name
    ''' passed as text.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
