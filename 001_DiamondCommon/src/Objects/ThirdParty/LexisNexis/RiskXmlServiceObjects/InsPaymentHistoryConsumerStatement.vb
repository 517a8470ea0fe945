' Holds one consumer statement, its text and a date; ConsumerDisclosure.ConsumerStatements carries
' these as items.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsPaymentHistoryConsumerStatement
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private contentField As String

        ''' <summary>
        ''' Date is a value type and has no Specified flag, so it is always serialized. If it was
        ''' never set, DateTime.MinValue is what gets written.
        ''' </summary>
        Private dateField As Date

        Public Property Content() As String
            Get
                Return Me.contentField
            End Get
            Set(value As String)
                Me.contentField = value
                RaisePropertyChanged("Content")
            End Set
        End Property

        ''' <summary>
        ''' The brackets let the reserved word Date serve as the property name. The XML element is
        ''' still named Date.
        ''' </summary>
        Public Property [Date]() As Date
            Get
                Return Me.dateField
            End Get
            Set(value As Date)
                Me.dateField = value
                RaisePropertyChanged("Date")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
