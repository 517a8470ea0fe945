' Sends a report id and a from/to date range, and returns the report result as a DataSet.
' RequestData holds the three inputs and ResponseData holds the DataSet. Request and Response wrap
' them under operation-named message wrappers, so a caller fills RequestData, sends it in Request,
' and reads Data back from Response.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Data

Namespace PrintingService.GetPrintReportingData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is off, so a ReportId of 0 is left out of the message and read back as
        ''' 0. The receiver cannot tell 0 from an unset id.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ReportId")>
        Private m_ReportId As Integer

        Public Property ReportId As Integer
            Get
                Return Me.m_ReportId
            End Get
            Set(ByVal value As Integer)
                Me.m_ReportId = value
            End Set
        End Property

        <DataMember(EmitDefaultValue:=False, Name:="ReportToDate")>
        Private m_ReportToDate As Date

        Public Property ReportToDate As Date
            Get
                Return Me.m_ReportToDate
            End Get
            Set(ByVal value As Date)
                Me.m_ReportToDate = value
            End Set
        End Property

        ''' <summary>
        ''' The two dates are not checked against each other. An unset Date holds the type's default
        ''' value, which is omitted on the wire and read back as that same default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ReportFromDate")>
        Private m_ReportFromDate As Date

        Public Property ReportFromDate As Date
            Get
                Return Me.m_ReportFromDate
            End Get
            Set(ByVal value As Date)
                Me.m_ReportFromDate = value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing DataSet is omitted and deserializes as Nothing, so callers should test for
        ''' Nothing before reading tables.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Data")>
        Private m_Data As DataSet

        Public Property Data As DataSet
            Get
                Return Me.m_Data
            End Get
            Set(ByVal value As DataSet)
                Me.m_Data = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="GetPrintReportingData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub
    End Class

    <MessageContract(WrapperName:="GetPrintReportingData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub
    End Class

End Namespace
