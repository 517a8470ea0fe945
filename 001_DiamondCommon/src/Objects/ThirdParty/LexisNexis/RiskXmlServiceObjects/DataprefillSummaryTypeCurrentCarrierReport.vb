' Reports the status of the current carrier lookup as free text, plus any messages, nested inline
' inside the summary's CurrentCarrierReport element. Setters store the value and then raise
' PropertyChanged.
Option Explicit On
Option Strict On
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class DataprefillSummaryTypeCurrentCarrierReport
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' Status is a plain string, so no set of allowed values is enforced here. The sibling
        ''' reports, by contrast, give their Status a separate type.
        ''' </summary>
        Private statusField As String

        Private messagesField() As InsuranceReportMessage

        <XmlElement(Order:=0)>
        Public Property Status() As String
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As String)
                Me.statusField = value
                RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' Messages are written as a Messages wrapper with one Message element per entry. A Nothing
        ''' array leaves out the wrapper, while an empty array writes an empty wrapper.
        ''' </summary>
        <XmlArray(Order:=1),
         XmlArrayItem("Message", IsNullable:=False)>
        Public Property Messages() As InsuranceReportMessage()
            Get
                Return Me.messagesField
            End Get
            Set(ByVal value As InsuranceReportMessage())
                Me.messagesField = value
                RaisePropertyChanged("Messages")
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
