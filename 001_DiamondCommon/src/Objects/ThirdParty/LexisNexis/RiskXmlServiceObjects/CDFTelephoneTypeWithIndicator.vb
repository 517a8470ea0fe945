' Pairs a CDFTelephoneType with the indicators attached to that number, and is the item type of
' CDFSubjectType.Telephones. Setters store the value and raise PropertyChanged with the property's
' name.
Option Strict On
Option Explicit On


Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
Public Class CDFTelephoneTypeWithIndicator
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Held by reference. Later changes to the properties of the assigned CDFTelephoneType raise
    ''' that object's own PropertyChanged, not this one's.
    ''' </summary>
    Private telephoneNumberField As CDFTelephoneType
    
    Private telephoneIndicatorsField() As Indicator
    
    Public Property TelephoneNumber() As CDFTelephoneType
        Get
            Return Me.telephoneNumberField
        End Get
        Set
            Me.telephoneNumberField = value
            Me.RaisePropertyChanged("TelephoneNumber")
        End Set
    End Property
    
    ''' <summary>
    ''' Items are written as Indicator elements, named after their type, inside a
    ''' TelephoneIndicators wrapper. A Nothing array writes nothing.
    ''' </summary>
    <XmlArrayItem(IsNullable:=false)>  _
    Public Property TelephoneIndicators() As Indicator()
        Get
            Return Me.telephoneIndicatorsField
        End Get
        Set
            Me.telephoneIndicatorsField = value
            Me.RaisePropertyChanged("TelephoneIndicators")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
