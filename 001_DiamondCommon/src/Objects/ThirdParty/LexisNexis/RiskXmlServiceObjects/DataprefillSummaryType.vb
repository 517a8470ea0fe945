' Summarises the outcome of four prefill reports, each held as its own nested object and written
' in this order: driver discovery, current carrier, vehicle identification and vehicle management.
' This class raises PropertyChanged only when one of the four report objects is replaced. Changes
' made inside a report object are not reported by this class. Any report left as Nothing is
' omitted from the XML.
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
    Public Class DataprefillSummaryType
        Inherits Object
        Implements INotifyPropertyChanged

        Private driverDiscoveryReportField As DataprefillSummaryTypeDriverDiscoveryReport

        Private currentCarrierReportField As DataprefillSummaryTypeCurrentCarrierReport

        Private vehicleIdentificationReportField As DataprefillSummaryTypeVehicleIdentificationReport

        Private vehicleManagementReportField As DataprefillSummaryTypeVehicleManagementReport

        ''' <summary>
        ''' The serializer writes the elements in Order sequence, 0 to 3, regardless of where the
        ''' properties are declared. Renumbering them changes the layout of the document, and a new
        ''' report would need Order 4.
        ''' </summary>
        <XmlElement(Order:=0)>
        Public Property DriverDiscoveryReport() As DataprefillSummaryTypeDriverDiscoveryReport
            Get
                Return Me.driverDiscoveryReportField
            End Get
            Set(ByVal value As DataprefillSummaryTypeDriverDiscoveryReport)
                ' Only the reference is kept, so the caller and this summary share the same report
                ' object after the assignment.
                Me.driverDiscoveryReportField = value
                RaisePropertyChanged("DriverDiscoveryReport")
            End Set
        End Property

        <XmlElement(Order:=1)>
        Public Property CurrentCarrierReport() As DataprefillSummaryTypeCurrentCarrierReport
            Get
                Return Me.currentCarrierReportField
            End Get
            Set(ByVal value As DataprefillSummaryTypeCurrentCarrierReport)
                Me.currentCarrierReportField = value
                RaisePropertyChanged("CurrentCarrierReport")
            End Set
        End Property

        <XmlElement(Order:=2)>
        Public Property VehicleIdentificationReport() As DataprefillSummaryTypeVehicleIdentificationReport
            Get
                Return Me.vehicleIdentificationReportField
            End Get
            Set(ByVal value As DataprefillSummaryTypeVehicleIdentificationReport)
                Me.vehicleIdentificationReportField = value
                RaisePropertyChanged("VehicleIdentificationReport")
            End Set
        End Property

        <XmlElement(Order:=3)>
        Public Property VehicleManagementReport() As DataprefillSummaryTypeVehicleManagementReport
            Get
                Return Me.vehicleManagementReportField
            End Get
            Set(ByVal value As DataprefillSummaryTypeVehicleManagementReport)
                Me.vehicleManagementReportField = value
                RaisePropertyChanged("VehicleManagementReport")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The method is Protected, so a subclass can raise notifications for members it adds. The
        ''' event carries only the property name, so listeners must read the new value back from the
        ''' object.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
