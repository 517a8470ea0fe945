' Holds a vehicle's collision and comprehensive deductibles as two string elements in a fixed
' order, nested as CDISCoveredVehicleType.Deductibles. Both setters store the text as given, with
' no parsing, and then raise PropertyChanged.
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
    Partial Public Class CDISDeductiblesType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Kept as text, so amounts and any non-numeric codes pass through unchanged, and an unset
        ''' (Nothing) value is simply left out of the XML.
        ''' </summary>
        Private collisionField As String

        Private comprehensiveField As String

        <XmlElementAttribute(Order:=0)> _
        Public Property Collision() As String
            Get
                Return Me.collisionField
            End Get
            Set(ByVal value As String)
                Me.collisionField = value
                Me.RaisePropertyChanged("Collision")
            End Set
        End Property

        <XmlElementAttribute(Order:=1)> _
        Public Property Comprehensive() As String
            Get
                Return Me.comprehensiveField
            End Get
            Set(ByVal value As String)
                Me.comprehensiveField = value
                Me.RaisePropertyChanged("Comprehensive")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive this instance as the sender, along with the changed property's name,
        ''' which matches the string passed in each setter.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
