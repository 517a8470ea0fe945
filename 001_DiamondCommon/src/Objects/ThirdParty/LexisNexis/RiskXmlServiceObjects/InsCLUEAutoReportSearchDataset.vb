' Describes what a report search matched: subjects, vehicles, policies and insurance addresses.
' Each is kept as an array and serialized as a wrapper element with explicitly named child
' elements. Setters replace the whole array and raise PropertyChanged. Observers therefore see
' reassignments, but not edits made inside an existing array.
Imports System.CodeDom.Compiler
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <Serializable>
    <DebuggerStepThrough>
    <GeneratedCode("System.Xml", "4.8.3752.0")>
    <DesignerCategory("code")>
    <XmlType(Namespace:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")>
    Public Class InsClueAutoReportSearchDataset
        Implements INotifyPropertyChanged

        Private subjectsField() As ResultSubject

        Private vehiclesField() As ResultVehicle

        Private policiesField() As ResultPolicy

        Private insuranceAddressesField() As QualifiedResultAddress

        ''' <summary>
        ''' Subject is the same item name that InsClueAutoReportResultsDataset uses for its
        ''' AdditionalDriverDiscoveries. Both arrays therefore write ResultSubject entries in one
        ''' XML shape.
        ''' </summary>
        <XmlArrayItem("Subject", IsNullable:=False)>
        Public Property Subjects() As ResultSubject()
            Get
                Return Me.subjectsField
            End Get

            Set(value As ResultSubject())
                Me.subjectsField = value
                Me.RaisePropertyChanged("Subjects")
            End Set
        End Property

        ''' <summary>
        ''' Item elements are named ResultVehicle explicitly, so renaming the type leaves the XML
        ''' unchanged.
        ''' </summary>
        <XmlArrayItem("ResultVehicle", IsNullable:=False)>
        Public Property Vehicles() As ResultVehicle()
            Get
                Return Me.vehiclesField
            End Get

            Set(value As ResultVehicle())
                Me.vehiclesField = value
                Me.RaisePropertyChanged("Vehicles")
            End Set
        End Property

        ''' <summary>
        ''' ResultPolicy entries travel as Policy elements inside a Policies wrapper.
        ''' </summary>
        <XmlArrayItem("Policy", IsNullable:=False)>
        Public Property Policies() As ResultPolicy()
            Get
                Return Me.policiesField
            End Get

            Set(value As ResultPolicy())
                Me.policiesField = value
                Me.RaisePropertyChanged("Policies")
            End Set
        End Property

        ''' <summary>
        ''' The items are QualifiedResultAddress objects but travel as InsuranceAddress elements.
        ''' With IsNullable:=False, a Nothing entry is not written as xsi:nil.
        ''' </summary>
        <XmlArrayItem("InsuranceAddress", IsNullable:=False)>
        Public Property InsuranceAddresses() As QualifiedResultAddress()
            Get
                Return Me.insuranceAddressesField
            End Get

            Set(value As QualifiedResultAddress())
                Me.insuranceAddressesField = value
                Me.RaisePropertyChanged("InsuranceAddresses")
            End Set
        End Property

        Public Event PropertyChanged As PropertyChangedEventHandler _
         Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each raise allocates new event arguments, even when the value did not change.
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

    End Class

End Namespace
