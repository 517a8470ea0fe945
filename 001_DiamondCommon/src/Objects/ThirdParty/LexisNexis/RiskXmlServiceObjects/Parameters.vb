' Groups a list of parameters and a shared CommonParams block under an anonymous XML type in the
' ruleplan namespace, identified by an id attribute, and raises PropertyChanged from each setter.
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <Serializable()>
    <System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.8.3752.0")>
    <DebuggerStepThrough()>
    <System.ComponentModel.DesignerCategory("code")>
    <XmlType(AnonymousType:=True, Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class Parameters
        Implements System.ComponentModel.INotifyPropertyChanged

        Private parameterField() As ParameterType

        Private commonParamsField As CommonParams

        Private idField As String

        ''' <summary>
        ''' XmlElement on an array writes each entry as a repeated Parameter element directly under
        ''' this one, with no wrapper. Order 0 places these entries before CommonParams.
        ''' </summary>
        <XmlElement("Parameter", Order:=0)>
        Public Property Parameter() As ParameterType()
            Get
                Return Me.parameterField
            End Get
            Set(ByVal value() As ParameterType)
                Me.parameterField = value
                Me.RaisePropertyChanged("Parameter")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property CommonParams() As CommonParams
            Get
                Return Me.commonParamsField
            End Get
            Set(ByVal value As CommonParams)
                Me.commonParamsField = value
                Me.RaisePropertyChanged("CommonParams")
            End Set
        End Property

        ''' <summary>
        ''' Attributes need no Order. The positiveInteger schema type means the text should be 1 or
        ''' more, but the string is not checked here.
        ''' </summary>
        <XmlAttribute(DataType:="positiveInteger")>
        Public Property id() As String
            Get
                Return Me.idField
            End Get
            Set(ByVal value As String)
                Me.idField = value
                Me.RaisePropertyChanged("id")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Each setter passes its own name as a literal, so renaming a property means updating that
        ''' string too.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
