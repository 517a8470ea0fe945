' Holds the subjects of a prefill search, written as one Subjects element with a Subject element
' for each array entry.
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
    Public Class DataPrefillSearchDataSet
        Inherits Object
        Implements INotifyPropertyChanged

        Private subjectsField() As ADPSubjectType

        <XmlArray(Order:=0),
         XmlArrayItem("Subject", IsNullable:=False)>
        Public Property Subjects() As ADPSubjectType()
            Get
                Return Me.subjectsField
            End Get
            Set(ByVal value As ADPSubjectType())
                ' The array is stored by reference. Changing its items afterwards changes this
                ' object without raising PropertyChanged; only replacing the whole array sends a
                ' notification.
                Me.subjectsField = value
                RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The handler is copied to a local first, so a subscriber removed between the check and
        ''' the call cannot cause a null reference. Me.PropertyChangedEvent is the hidden field
        ''' behind the event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
