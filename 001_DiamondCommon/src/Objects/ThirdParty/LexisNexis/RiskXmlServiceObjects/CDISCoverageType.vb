' Carries one coverage entry as an XML element whose Code is an attribute and whose Value is the
' element's own text, for use inside CDISCoveredVehicleType.VehicleCoverages, where each item is
' written as a Coverage element. Each setter stores the value and then raises PropertyChanged with
' the property's name, so listeners see every assignment, including one that repeats the current
' value.
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <SerializableAttribute()> _
    <DebuggerStepThroughAttribute()> _
    <DesignerCategoryAttribute("code")> _
    <XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISCoverageType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private codeField As String

        Private valueField As String

        <XmlAttributeAttribute()> _
        Public Property Code() As String
            Get
                Return Me.codeField
            End Get
            Set(ByVal value As String)
                Me.codeField = value
                Me.RaisePropertyChanged("Code")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as the element's character content rather than as a child element, so it sits
        ''' alongside the Code attribute on the same element.
        ''' </summary>
        <XmlTextAttribute()> _
        Public Property Value() As String
            Get
                Return Me.valueField
            End Get
            Set(ByVal value As String)
                Me.valueField = value
                Me.RaisePropertyChanged("Value")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
