' Pairs a model identifier string with an array of name/value attributes from
' InsPaymentHistoryAttributes. The array is written as an Attributes wrapper holding Attribute
' children. Both setters raise PropertyChanged after storing.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class InsPaymentHistoryModels
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private modelField As String

        Private attributesField() As InsPaymentHistoryAttributes

        Public Property Model() As String
            Get
                Return Me.modelField
            End Get
            Set(value As String)
                Me.modelField = value
                Me.RaisePropertyChanged("Model")
            End Set
        End Property

        ''' <summary>
        ''' Each item becomes an Attribute element and Nothing items are omitted. A Nothing array
        ''' writes no Attributes wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("Attribute", IsNullable:=False)>
        Public Property Attributes() As InsPaymentHistoryAttributes()
            Get
                Return Me.attributesField
            End Get
            Set(value As InsPaymentHistoryAttributes())
                ' The event fires only when the whole array is replaced, not when its items are
                ' edited in place.
                Me.attributesField = value
                Me.RaisePropertyChanged("Attributes")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
