' Holds one vehicle together with the policy details attached to it, in the shape XmlSerializer
' reads and writes. VehicleDetail is written first, and each PolicyDetail entry follows it as a
' sibling element. Every setter stores the value and then raises PropertyChanged, so bound
' listeners see each replacement.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    ''' <summary>
    ''' AnonymousType:=True makes the serializer treat this class as an inline type inside its
    ''' parent element rather than as a named schema type. DebuggerStepThrough makes the debugger
    ''' step over its members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class AttachVehicle
        Inherits Object
        Implements INotifyPropertyChanged

        Private vehicleDetailField As ADPResultVehicleType

        Private policyDetailField() As AttachVehiclePolicyDetail

        <XmlElement(Order:=0)> _
        Public Property VehicleDetail() As ADPResultVehicleType
            Get
                Return Me.vehicleDetailField
            End Get
            Set(ByVal value As ADPResultVehicleType)
                Me.vehicleDetailField = value
                RaisePropertyChanged("VehicleDetail")
            End Set
        End Property

        ''' <summary>
        ''' Without XmlArray, each item is written as its own repeated PolicyDetail element with no
        ''' wrapper around them. A Nothing array writes no PolicyDetail elements at all.
        ''' </summary>
        <XmlElement("PolicyDetail", Order:=1)> _
        Public Property PolicyDetail() As AttachVehiclePolicyDetail()
            Get
                Return Me.policyDetailField
            End Get
            Set(ByVal value As AttachVehiclePolicyDetail())
                Me.policyDetailField = value
                RaisePropertyChanged("PolicyDetail")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
