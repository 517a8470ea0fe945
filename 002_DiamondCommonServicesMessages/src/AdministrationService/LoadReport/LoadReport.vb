' Defines the messages for loading one report: the request carries a report id, and the response
' returns the report with its authorities, levels, parent levels, versions and server types.
' RequestData and ResponseData are the data contracts, and Request and Response wrap them through
' the generic RequestBase and ResponseBase. Every data member has EmitDefaultValue off, so a
' member at its type's default is not written, and the receiver reads 0, False or Nothing in its
' place.
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization

Namespace AdministrationService.LoadReport
    <DataContract()> _
       Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' A ReportId of 0 is never written. The receiver still reads 0 because that is an
        ''' Integer's default, so a zero id and an omitted id look the same.
        ''' </summary>
        <DataMember(Name:="ReportId", EmitDefaultValue:=False)> _
            Private m_ReportId As Integer
        Public Property ReportId() As Integer
            Get
                Return m_ReportId
            End Get
            Set(ByVal value As Integer)
                m_ReportId = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' The KnownType list names the report type and each collection's element type to the
    ''' serializer, so instances of them are recognized when the response is read.
    ''' </summary>
    <DataContract(), KnownType(GetType(Diamond.Common.Objects.Administration.Report)), _
        KnownType(GetType(Diamond.Common.Objects.Administration.ReportVersion)), _
        KnownType(GetType(Diamond.Common.Objects.Administration.ReportLevel)), _
        KnownType(GetType(Diamond.Common.Objects.Administration.ReportAuthorityConfig)), _
        KnownType(GetType(Diamond.Common.Objects.Administration.ReportServerType))> _
      Public Class ResponseData : Inherits ResponseDataBase
        <DataMember(Name:="Report", EmitDefaultValue:=False)> _
            Private m_Report As Report
        Public Property Report() As Report
            Get
                Return m_Report
            End Get
            Set(ByVal value As Report)
                m_Report = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer reads the private field, not the property. A Nothing collection is left
        ''' out of the message, while an empty one is written as an empty element, and the receiver
        ''' gets whichever of the two the sender had.
        ''' </summary>
        <DataMember(Name:="Authorities", EmitDefaultValue:=False)> _
            Private m_Authorities As InsCollection(Of ReportAuthorityConfig)
        Public Property Authorities() As InsCollection(Of ReportAuthorityConfig)
            Get
                Return m_Authorities
            End Get
            Set(ByVal value As InsCollection(Of ReportAuthorityConfig))
                m_Authorities = value
            End Set
        End Property

        <DataMember(Name:="ReportLevels", EmitDefaultValue:=False)> _
            Private m_ReportLevels As InsCollection(Of ReportLevel)
        Public Property ReportLevels() As InsCollection(Of ReportLevel)
            Get
                Return m_ReportLevels
            End Get
            Set(ByVal value As InsCollection(Of ReportLevel))
                m_ReportLevels = value
            End Set
        End Property

        ''' <summary>
        ''' This field has its own wire name, separate from ReportLevels, so either level list can
        ''' be present or absent on its own.
        ''' </summary>
        <DataMember(Name:="ParentReportLevels", EmitDefaultValue:=False)> _
            Private m_ParentReportLevels As InsCollection(Of ReportLevel)
        Public Property ParentReportLevels() As InsCollection(Of ReportLevel)
            Get
                Return m_ParentReportLevels
            End Get
            Set(ByVal value As InsCollection(Of ReportLevel))
                m_ParentReportLevels = value
            End Set
        End Property

        <DataMember(Name:="ReportVersions", EmitDefaultValue:=False)> _
            Private m_ReportVersions As InsCollection(Of ReportVersion)
        Public Property ReportVersions() As InsCollection(Of ReportVersion)
            Get
                Return m_ReportVersions
            End Get
            Set(ByVal value As InsCollection(Of ReportVersion))
                m_ReportVersions = value
            End Set
        End Property

        <DataMember(Name:="ReportServerTypes", EmitDefaultValue:=False)> _
            Private m_ReportServerTypes As InsCollection(Of ReportServerType)
        Public Property ReportServerTypes() As InsCollection(Of ReportServerType)
            Get
                Return m_ReportServerTypes
            End Get
            Set(ByVal value As InsCollection(Of ReportServerType))
                m_ReportServerTypes = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading.
        ''' Their bodies are empty, so the data written and read is exactly what the fields hold.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class
    ''' <summary>
    ''' WrapperName sets the element that encloses the message body. Clients and the service must
    ''' both use "LoadReport.Request", so renaming the class leaves the contract as it is, but
    ''' editing this string changes it.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="LoadReport.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="LoadReport.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
