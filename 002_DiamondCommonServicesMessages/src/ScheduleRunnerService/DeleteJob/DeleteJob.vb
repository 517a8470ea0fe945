' Message types for deleting one scheduled job: the request names the job only by
' ServiceProcessJobId and the reply returns only a Success flag. The RequestBase and ResponseBase
' generics wrap each payload under the DeleteJob.Request and DeleteJob.Response wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.DeleteJob

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue:=False an id of 0 is not written, and the receiver then reads 0
        ''' anyway, so an unset id and an explicit 0 arrive the same way.
        ''' </summary>
        <DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> Private m_ServiceProcessJobId As Integer
        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="DeleteJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
