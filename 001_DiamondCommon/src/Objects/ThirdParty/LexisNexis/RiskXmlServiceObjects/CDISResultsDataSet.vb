' Top-level result container that pairs one carrier discovery report with a wrapped list of
' subjects, serialized in that order in the class's XML namespace. Both setters store the
' reference they are given and raise PropertyChanged by name.
Imports System.Diagnostics
Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.CodeDom.Compiler

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects
    <GeneratedCodeAttribute("System.Xml", "4.8.3752.0")> _
    <SerializableAttribute()> _
    <DebuggerStepThroughAttribute()> _
    <DesignerCategoryAttribute("code")> _
    <XmlTypeAttribute([Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Partial Public Class CDISResultsDataSet
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' A single nested element; leaving it Nothing omits CarrierDiscoveryReport from the
        ''' output.
        ''' </summary>
        Private carrierDiscoveryReportField As CDISResultsDataSetCarrierDiscoveryReport

        Private subjectsField() As CDISSubject

        <XmlElementAttribute(Order:=0)> _
        Public Property CarrierDiscoveryReport() As CDISResultsDataSetCarrierDiscoveryReport
            Get
                Return Me.carrierDiscoveryReportField
            End Get
            Set(ByVal value As CDISResultsDataSetCarrierDiscoveryReport)
                Me.carrierDiscoveryReportField = value
                Me.RaisePropertyChanged("CarrierDiscoveryReport")
            End Set
        End Property

        ''' <summary>
        ''' Writes a Subjects wrapper containing one Subject element per CDISSubject; a null array
        ''' omits the wrapper, while an empty one writes it with no children.
        ''' </summary>
        <XmlArrayAttribute(Order:=1),  _
         XmlArrayItemAttribute("Subject", IsNullable:=false)> _
        Public Property Subjects() As CDISSubject()
            Get
                Return Me.subjectsField
            End Get
            Set(ByVal value As CDISSubject())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so derived classes can raise the event for their own properties with the same
        ''' sender and argument form.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
