' Reply and message wrappers for UpdateSchedule. The reply holds only a Success flag, which is
' omitted from the message when False and reads back as False, so a failure and a missing value
' look alike.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ScheduleRunnerService.UpdateSchedule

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

    <MessageContract(WrapperName:="UpdateSchedule.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateSchedule.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
