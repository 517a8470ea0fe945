' Carries the report data for one vehicle: messages, the vehicle value as a string, and the
' policies found for it. Each policy is a PolicyInfoType, so this type leads into the policy,
' policy holder and covered vehicle detail. Setters store the value and raise PropertyChanged.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDFVehicleDataType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private messagesField() As InsuranceReportMessage
    
    Private vehicleField As String
    
    Private policiesField() As PolicyInfoType
    
    ''' <summary>
    ''' Order 0 to 2 fixes the element sequence as Messages, Vehicle, Policies. Each message is
    ''' written as a Message child of the Messages wrapper.
    ''' </summary>
    <XmlArray(Order:=0),  _
     XmlArrayItem("Message", IsNullable:=false)>  _
    Public Property Messages() As InsuranceReportMessage()
        Get
            Return Me.messagesField
        End Get
        Set
            Me.messagesField = value
            Me.RaisePropertyChanged("Messages")
        End Set
    End Property
    
    <XmlElement(Order:=1)>  _
    Public Property Vehicle() As String
        Get
            Return Me.vehicleField
        End Get
        Set
            Me.vehicleField = value
            Me.RaisePropertyChanged("Vehicle")
        End Set
    End Property
    
    ''' <summary>
    ''' Each policy becomes a Policy element inside a Policies wrapper. A Nothing array writes no
    ''' Policies element.
    ''' </summary>
    <XmlArray(Order:=2),  _
     XmlArrayItem("Policy", IsNullable:=false)>  _
    Public Property Policies() As PolicyInfoType()
        Get
            Return Me.policiesField
        End Get
        Set
            Me.policiesField = value
            Me.RaisePropertyChanged("Policies")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
