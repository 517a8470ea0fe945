' Returns a single Success flag for saving a report execution log and defines the Request and
' Response wrappers for SaveReportExecutionLog.
Namespace ReportService.SaveReportExecutionLog
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
        End Sub

#Region " Properties "

        ''' <summary>
        ''' The field is Protected, so derived types can set it. A False value is not emitted and
        ''' reads back as False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Protected m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <ServiceModel.MessageContract(WrapperName:="SaveReportExecutionLog.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="SaveReportExecutionLog.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub

    End Class
End Namespace
