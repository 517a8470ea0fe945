' Pairs a current-carrier report with its Attach block of discovered subjects and vehicles,
' serialized as two ordered child elements in the ruleplan namespace. Setting either property
' replaces the whole reference and raises PropertyChanged with that property's name. Changes made
' inside the nested objects raise only their own events, not this one.
Imports System
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.SerializableAttribute(),
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class CurrentCarrierInfoReportType
        Implements System.ComponentModel.INotifyPropertyChanged

        Private currentCarrierReportField As CurrentCarrierReport

        Private attachField As Attach

        ''' <summary>
        ''' Orders 0 and 1 put CurrentCarrierReport before Attach in the XML; a Nothing value leaves
        ''' its element out entirely.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>
        Public Property CurrentCarrierReport() As CurrentCarrierReport
            Get
                Return Me.currentCarrierReportField
            End Get
            Set(ByVal value As CurrentCarrierReport)
                Me.currentCarrierReportField = value
                Me.RaisePropertyChanged("CurrentCarrierReport")
            End Set
        End Property

        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>
        Public Property Attach() As Attach
            Get
                Return Me.attachField
            End Get
            Set(ByVal value As Attach)
                Me.attachField = value
                Me.RaisePropertyChanged("Attach")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The name passed must match the property name exactly, since listeners compare it to tell
        ''' which value changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
