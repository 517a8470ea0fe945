' Models the results part of an insurance rules response for XML serialization. The outer type
' carries a list of verification messages and a policy-history block, and the nested type holds
' the list of reported policies. Each setter stores its value and then raises PropertyChanged with
' its own property name, so listeners see every assignment, including one that repeats the same
' value. Changing items inside an array after it has been assigned raises nothing. The Order
' values put messages before history, and once any member has an Order the serializer expects one
' on every element member.
Option Strict On
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsResultsDataSetType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private lenderInsuranceVerificationMessagesField() As InsuranceReportMessage

        Private policyHistoryField As InsResultsDataSetTypePolicyHistory

        ''' <summary>
        ''' This is written as a wrapper element with one Message child per item. Because IsNullable
        ''' is False, a Nothing entry in the array is skipped rather than written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
         System.Xml.Serialization.XmlArrayItemAttribute("Message", IsNullable:=False)>
        Public Property LenderInsuranceVerificationMessages() As InsuranceReportMessage()
            Get
                Return Me.lenderInsuranceVerificationMessagesField
            End Get
            Set(value As InsuranceReportMessage())
                Me.lenderInsuranceVerificationMessagesField = value
                Me.RaisePropertyChanged("LenderInsuranceVerificationMessages")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property PolicyHistory() As InsResultsDataSetTypePolicyHistory
            Get
                Return Me.policyHistoryField
            End Get
            Set(value As InsResultsDataSetTypePolicyHistory)
                Me.policyHistoryField = value
                Me.RaisePropertyChanged("PolicyHistory")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' AnonymousType marks this as an inline schema type, so its element name comes from the
    ''' PolicyHistory property rather than from a type name of its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsResultsDataSetTypePolicyHistory
        Implements System.ComponentModel.INotifyPropertyChanged

        Private policiesField() As ReportedPolicy

        ''' <summary>
        ''' The policies are written inside a Policies wrapper. Since no item name is given, each
        ''' item element is named after its type.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=0),
         System.Xml.Serialization.XmlArrayItemAttribute(IsNullable:=False)>
        Public Property Policies() As ReportedPolicy()
            Get
                Return Me.policiesField
            End Get
            Set(value As ReportedPolicy())
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
