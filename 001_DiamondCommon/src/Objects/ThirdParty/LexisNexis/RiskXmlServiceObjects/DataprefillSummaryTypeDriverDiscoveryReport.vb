' Holds the status of the driver discovery report and the number of drivers it reported, as an
' inline element of the summary. The count is kept as text.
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
    Public Class DataprefillSummaryTypeDriverDiscoveryReport
        Inherits Object
        Implements INotifyPropertyChanged

        ''' <summary>
        ''' There is no matching StatusSpecified member, so the serializer has no flag to suppress
        ''' Status, unlike the vehicle identification report.
        ''' </summary>
        Private statusField As AutoDataPrefillADDStatus

        Private numberOfReportedDriverDisoveryField As String

        <XmlElement(Order:=0)>
        Public Property Status() As AutoDataPrefillADDStatus
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As AutoDataPrefillADDStatus)
                Me.statusField = value
                RaisePropertyChanged("Status")
            End Set
        End Property

        ''' <summary>
        ''' The schema type is nonNegativeInteger, but the value is held as a String. A count such
        ''' as "2" must be parsed by the caller before any arithmetic, and the setter accepts any
        ''' text. The property name, spelling included, is the XML element name, so renaming it
        ''' changes the element the serializer reads and writes.
        ''' </summary>
        <XmlElement(DataType:="nonNegativeInteger", Order:=1)>
        Public Property NumberOfReportedDriverDisovery() As String
            Get
                Return Me.numberOfReportedDriverDisoveryField
            End Get
            Set(ByVal value As String)
                Me.numberOfReportedDriverDisoveryField = value
                RaisePropertyChanged("NumberOfReportedDriverDisovery")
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
