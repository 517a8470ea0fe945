' Carries the state of issuance and face amount of a life policy as an anonymous XML type in the
' ruleplan namespace, with each setter raising PropertyChanged after storing the value.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class LifePolicy
        Implements System.ComponentModel.INotifyPropertyChanged

        Private stateOfIssuanceField As String

        Private policyFaceAmountField As String

        ''' <summary>
        ''' Once one element declares Order, XmlSerializer requires Order on every element of the
        ''' class, so a new element here needs the next number, 2.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property StateOfIssuance() As String
            Get
                Return Me.stateOfIssuanceField
            End Get
            Set(ByVal value As String)
                Me.stateOfIssuanceField = value
                Me.RaisePropertyChanged("StateOfIssuance")
            End Set
        End Property

        ''' <summary>
        ''' Kept as text: the nonNegativeInteger schema type fixes the expected form, such as
        ''' 250000, but no numeric conversion happens here.
        ''' </summary>
        <XmlElement(DataType:="nonNegativeInteger", Order:=1)>
        Public Property PolicyFaceAmount() As String
            Get
                Return Me.policyFaceAmountField
            End Get
            Set(ByVal value As String)
                Me.policyFaceAmountField = value
                Me.RaisePropertyChanged("PolicyFaceAmount")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
