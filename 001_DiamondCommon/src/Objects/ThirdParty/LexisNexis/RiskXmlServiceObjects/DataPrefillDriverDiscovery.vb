' Groups three parts of a prefill response in serialized order: the additional subjects found, the
' current carrier information and the consumer statements. Unlike the AnonymousType classes beside
' it, this class has no AnonymousType flag, so it maps to a named schema type. Each setter stores
' the value and then raises PropertyChanged.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DataPrefillDriverDiscovery
        Inherits Object
        Implements INotifyPropertyChanged

        Private additionalDriverDiscoveryField() As ADPSubjectType

        Private currentCarrierField As CurrentCarrierInfoReportType

        Private consumerStatementsField() As ConsumerStatement

        ''' <summary>
        ''' XmlArray wraps the items in an AdditionalDriverDiscovery element that holds one Subject
        ''' element per entry. When the array is Nothing, the wrapper is left out. IsNullable:=False
        ''' means no entry is written as a nil element.
        ''' </summary>
        <XmlArray(Order:=0),
         XmlArrayItem("Subject", IsNullable:=False)>
        Public Property AdditionalDriverDiscovery() As ADPSubjectType()
            Get
                Return Me.additionalDriverDiscoveryField
            End Get
            Set(ByVal value As ADPSubjectType())
                Me.additionalDriverDiscoveryField = value
                RaisePropertyChanged("AdditionalDriverDiscovery")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property CurrentCarrier() As CurrentCarrierInfoReportType
            Get
                Return Me.currentCarrierField
            End Get
            Set(ByVal value As CurrentCarrierInfoReportType)
                Me.currentCarrierField = value
                RaisePropertyChanged("CurrentCarrier")
            End Set
        End Property

        ''' <summary>
        ''' No item name is given, so each entry is written under its type name, ConsumerStatement,
        ''' inside a ConsumerStatements wrapper.
        ''' </summary>
        <XmlArray(Order:=2),
         XmlArrayItem(IsNullable:=False)>
        Public Property ConsumerStatements() As ConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set(ByVal value As ConsumerStatement())
                Me.consumerStatementsField = value
                RaisePropertyChanged("ConsumerStatements")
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
