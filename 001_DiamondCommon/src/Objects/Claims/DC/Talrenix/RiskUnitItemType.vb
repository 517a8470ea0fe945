' Names one risk unit within a detail search by its type and identifier. Both elements are written
' in the policy entity namespace, even though the type itself belongs to the message namespace.
' Each setter stores its value and then raises PropertyChanged.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.Claims.DC.Talrenix
<GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
 SerializableAttribute()> _
<DebuggerStepThroughAttribute()> _
<DesignerCategoryAttribute("code")> _
<XmlTypeAttribute([Namespace]:="http://insurer.example/claims/services/PolicySearchMessages/v1310")> _
Public Class RiskUnitItemType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Order 0 places Type ahead of RiskUnitID in the XML. A Nothing value omits the element rather
    ''' than writing an empty one.
    ''' </summary>
    Private typeField As String

    Private riskUnitIDField As String

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=0)> _
    Public Property Type() As String
        Get
            Return Me.typeField
        End Get
        Set(ByVal value As String)
            Me.typeField = value
            Me.RaisePropertyChanged("Type")
        End Set
    End Property

    <XmlElementAttribute([Namespace]:="http://insurer.example/claims/entities/Policy/v1310", Order:=1)> _
    Public Property RiskUnitID() As String
        Get
            Return Me.riskUnitIDField
        End Get
        Set(ByVal value As String)
            ' The identifier is kept as text, so it must match the service's value exactly, with
            ' no numeric comparison.
            Me.riskUnitIDField = value
            Me.RaisePropertyChanged("RiskUnitID")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
