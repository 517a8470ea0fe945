' Holds one dated entry of a criminal report from the risk service, for the XML serializer to fill
' from a response or write back out. Each setter stores the new value first and then calls
' RaisePropertyChanged with the property's name, so a listener bound through
' INotifyPropertyChanged reads the new value when the event fires.
Option Strict On
Option Explicit On

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.Diagnostics.DebuggerStepThroughAttribute(), System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(), System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class FcraInsCrimReportEvent
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This Date has no Specified partner, so an entry that never set it still holds the
        ''' minimum Date value, and the serializer writes that value out.
        ''' </summary>
        Private dateField As [Date]

        Private descriptionField As String

        Private consumerStatementsField() As InsConsumerStatement

        Public Property [Date]() As [Date]
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("Date")
            End Set
        End Property

        Public Property Description() As String
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("Description")
            End Set
        End Property

        ''' <summary>
        ''' Items are written as ConsumerStatement child elements inside one wrapper element;
        ''' because IsNullable is False, a Nothing slot in the array is skipped rather than written
        ''' as a nil element.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ConsumerStatement", IsNullable:=False)>
        Public Property ConsumerStatements() As InsConsumerStatement()
            Get
                Return Me.consumerStatementsField
            End Get
            Set
                Me.consumerStatementsField = value
                Me.RaisePropertyChanged("ConsumerStatements")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
