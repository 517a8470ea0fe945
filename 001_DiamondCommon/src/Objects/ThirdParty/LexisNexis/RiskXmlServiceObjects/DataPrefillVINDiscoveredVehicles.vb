' Holds an array of discovered vehicle records and an array of report messages about them, mapped
' by the XmlSerializer to two ordered wrapper elements in the ruleplan namespace. Each setter
' assigns the whole array and then raises PropertyChanged with the matching property name, so
' bound views refresh after the value is in place.
Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    
    ''' <summary>
    ''' The Set blocks below use the implicit value parameter with no declared type, which Visual
    ''' Basic gives the property's own type.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>  _
    Public Class DataPrefillVINDiscoveredVehicles
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private discoveredVehiclesField() As ADPResultVehicleType

        Private discoveredVehiclesMessagesField() As InsuranceReportMessage
        
        ''' <summary>
        ''' Each array element is written as a Vehicle element inside a DiscoveredVehicles wrapper.
        ''' A Nothing array omits the wrapper, while an empty array writes the wrapper with no
        ''' children.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Vehicle", IsNullable:=false)>  _
        Public Property DiscoveredVehicles() As ADPResultVehicleType()
            Get
                Return Me.discoveredVehiclesField
            End Get
            Set
                Me.discoveredVehiclesField = value
                Me.RaisePropertyChanged("DiscoveredVehicles")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 1 places the messages after the vehicles; entries are written as Message elements
        ''' and null entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=false)>  _
        Public Property DiscoveredVehiclesMessages() As InsuranceReportMessage()
            Get
                Return Me.discoveredVehiclesMessagesField
            End Get
            Set
                Me.discoveredVehiclesMessagesField = value
                Me.RaisePropertyChanged("DiscoveredVehiclesMessages")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raised after every assignment, whether or not the array actually changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class
End Namespace
