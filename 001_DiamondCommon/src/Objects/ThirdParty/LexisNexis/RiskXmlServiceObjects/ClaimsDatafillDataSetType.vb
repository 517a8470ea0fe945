' Groups the subjects, vehicles and addresses of one data set. Each group is an array written
' inside its own wrapper element, in a fixed order. Subjects expand into CDFSubjectType with its
' telephones, licenses and addresses. Setters store the caller's array reference and raise
' PropertyChanged, so changing items of that array in place raises no event.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class ClaimsDatafillDataSetType
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    Private subjectsField() As CDFSubjectType
    
    Private vehiclesField() As CDFVehicleType
    
    Private addressesField() As CDFAddressType
    
    ''' <summary>
    ''' Order 0 to 2 fixes the element sequence as Subjects, Vehicles, Addresses. Any new element
    ''' member must also get an Order value.
    ''' </summary>
    <XmlArray(Order:=0),  _
     XmlArrayItem("Subject", IsNullable:=false)>  _
    Public Property Subjects() As CDFSubjectType()
        Get
            Return Me.subjectsField
        End Get
        Set
            Me.subjectsField = value
            Me.RaisePropertyChanged("Subjects")
        End Set
    End Property
    
    <XmlArray(Order:=1),  _
     XmlArrayItem("Vehicle", IsNullable:=false)>  _
    Public Property Vehicles() As CDFVehicleType()
        Get
            Return Me.vehiclesField
        End Get
        Set
            Me.vehiclesField = value
            Me.RaisePropertyChanged("Vehicles")
        End Set
    End Property
    
    ''' <summary>
    ''' Each CDFAddressType entry is written as an Address child. IsNullable:=false keeps null
    ''' entries from being written as nil elements.
    ''' </summary>
    <XmlArray(Order:=2),  _
     XmlArrayItem("Address", IsNullable:=false)>  _
    Public Property Addresses() As CDFAddressType()
        Get
            Return Me.addressesField
        End Get
        Set
            Me.addressesField = value
            Me.RaisePropertyChanged("Addresses")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
