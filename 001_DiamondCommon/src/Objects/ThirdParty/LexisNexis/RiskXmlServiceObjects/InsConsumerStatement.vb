' Holds one consumer statement, its text and a date, as the item type that the report classes list
' under ConsumerStatements. Each setter stores the value and raises PropertyChanged by name.
Option Explicit
Option Strict

Imports Ralrolor.RuleEngine.Common

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
<Global.System.SerializableAttribute()> _
<System.ComponentModel.DesignerCategoryAttribute("code")> _
<System.Xml.Serialization.XmlTypeAttribute(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
Public Class InsConsumerStatement
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private contentField As String

    ''' <summary>
    ''' The date has no Specified flag, so it is always written. An unset one goes out as the
    ''' default Date value.
    ''' </summary>
    Private dateField As [Date]

    '''<remarks/>
    Public Property Content() As String
        Get
            Return Me.contentField
        End Get
        Set
            Me.contentField = value
            Me.RaisePropertyChanged("Content")
        End Set
    End Property

    '''<remarks/>
    Public Property [Date]() As [Date]
        Get
            ' The property name is bracketed because Date is a VB keyword and type name. The
            ' notification string in the setter is plain "Date", which is what listeners receive.
            Return Me.dateField
        End Get
        Set
            Me.dateField = value
            Me.RaisePropertyChanged("Date")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
        If (Not (propertyChanged) Is Nothing) Then
            propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End If
    End Sub
End Class
End Namespace
