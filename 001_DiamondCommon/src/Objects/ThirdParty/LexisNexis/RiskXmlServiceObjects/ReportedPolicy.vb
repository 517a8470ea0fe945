' Describes one reported policy as an XML-serializable object, grouping the policy record, its
' agent, the owner contact, the insured vehicle and property histories, and the policy holders.
' Each single member maps to one child element, while the three arrays map to repeated sibling
' elements with no wrapper. Order values 0 through 5 fix the element sequence, so a new member
' must take an Order that fits that sequence. Each setter stores its value and raises
' PropertyChanged with the property name.
Option Strict On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class ReportedPolicy
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policyField As ResultPolicy

        Private policyAgentField As PolicyAgent

        Private policyOwnerContactField As PolicyOwnerContact

        Private insuredVehicleField() As InsuranceHistory

        Private insuredPropertyField() As InsuranceHistory

        Private policyHoldersField() As PolicyHolderInformation

        ''' <summary>
        ''' Order 0 puts the policy record first among this element's children.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property Policy() As ResultPolicy
            Get
                Return Me.policyField
            End Get
            Set(value As ResultPolicy)
                Me.policyField = value
                Me.RaisePropertyChanged("Policy")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property PolicyAgent() As PolicyAgent
            Get
                Return Me.policyAgentField
            End Get
            Set(value As PolicyAgent)
                Me.policyAgentField = value
                Me.RaisePropertyChanged("PolicyAgent")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>
        Public Property PolicyOwnerContact() As PolicyOwnerContact
            Get
                Return Me.policyOwnerContactField
            End Get
            Set(value As PolicyOwnerContact)
                Me.policyOwnerContactField = value
                Me.RaisePropertyChanged("PolicyOwnerContact")
            End Set
        End Property

        ''' <summary>
        ''' Insured vehicles and insured properties share the InsuranceHistory type; only the
        ''' element name, InsuredVehicle or InsuredProperty, tells them apart in the XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("InsuredVehicle", Order:=3)>
        Public Property InsuredVehicle() As InsuranceHistory()
            Get
                Return Me.insuredVehicleField
            End Get
            Set(value As InsuranceHistory())
                Me.insuredVehicleField = value
                Me.RaisePropertyChanged("InsuredVehicle")
            End Set
        End Property

        ''' <summary>
        ''' These elements come after all of the InsuredVehicle elements, and a Nothing array writes
        ''' no InsuredProperty element.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("InsuredProperty", Order:=4)>
        Public Property InsuredProperty() As InsuranceHistory()
            Get
                Return Me.insuredPropertyField
            End Get
            Set(value As InsuranceHistory())
                Me.insuredPropertyField = value
                Me.RaisePropertyChanged("InsuredProperty")
            End Set
        End Property

        ''' <summary>
        ''' Each PolicyHolders element holds a single PolicyHolderInformation item and is repeated
        ''' once per array entry.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("PolicyHolders", Order:=5)>
        Public Property PolicyHolders() As PolicyHolderInformation()
            Get
                Return Me.policyHoldersField
            End Get
            Set(value As PolicyHolderInformation())
                Me.policyHoldersField = value
                Me.RaisePropertyChanged("PolicyHolders")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Replacing an array through its setter raises the event, but assigning into the slots of
        ''' an existing array does not.
        ''' </summary>
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
