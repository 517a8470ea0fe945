' Returns report execution logs and defines the Request and Response wrappers for
' LoadReportExecutionLogs. The logs are held in a field typed Object and exposed through a
' property typed InsCollection(Of ReportExecutionLog).
Imports Diamond.Common.Objects.Logging

Namespace ReportService.LoadReportExecutionLogs
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
        End Sub

#Region " Properties "

        <Runtime.Serialization.DataMember(Name:="ReportExecutionLogs", EmitDefaultValue:=False)> _
        Protected m_ReportExecutionLogs As Object
        Public Property ReportExecutionLogs() As InsCollection(Of ReportExecutionLog)
            Get
                ' DirectCast returns Nothing when the field is Nothing. It throws
                ' InvalidCastException if a derived class or the serializer has stored another
                ' type in the Protected field.
                Return DirectCast(m_ReportExecutionLogs, InsCollection(Of ReportExecutionLog))
            End Get
            Set(value As InsCollection(Of ReportExecutionLog))
                m_ReportExecutionLogs = value
            End Set
        End Property

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportExecutionLogs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadReportExecutionLogs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub

    End Class
End Namespace
