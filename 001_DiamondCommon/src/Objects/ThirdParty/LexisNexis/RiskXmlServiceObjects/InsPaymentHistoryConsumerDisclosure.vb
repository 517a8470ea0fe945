' Groups two lists, consumer statements and consumer alerts. XmlSerializer writes each array as a
' wrapper element named after the property, with one child per item named by its XmlArrayItem
' attribute. A Nothing array writes no wrapper at all, while an empty array writes an empty
' wrapper.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsPaymentHistoryConsumerDisclosure
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private consumerStatementsField() As InsPaymentHistoryConsumerStatement

        Private consumerAlertsField() As InsPaymentHistoryConsumerAlert

        ''' <summary>
        ''' Because IsNullable is False, Nothing entries inside the array are left out instead of
        ''' being written as nil elements.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=False)> _
        Public Property ConsumerStatements() As InsPaymentHistoryConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set(value As InsPaymentHistoryConsumerStatement())
                ' Only assigning a whole array raises the event. Replacing an element inside the
                ' array already held changes the data and sends no notification.
                Me.consumerStatementsField = value
                RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        ''' <summary>
        ''' Each alert is written as a ConsumerAlert child under the ConsumerAlerts wrapper, and
        ''' Nothing entries are skipped.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerAlert", IsNullable:=False)> _
        Public Property ConsumerAlerts() As InsPaymentHistoryConsumerAlert()
            Get
                Return Me.consumerAlertsField
            End Get
            Set(value As InsPaymentHistoryConsumerAlert())
                Me.consumerAlertsField = value
                RaisePropertyChanged("ConsumerAlerts")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
