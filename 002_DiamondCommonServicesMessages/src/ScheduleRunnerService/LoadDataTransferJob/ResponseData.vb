' Returns one DataTransferJob and defines the Request and Response wrappers for the
' LoadDataTransferJob operation.
Namespace ScheduleRunnerService.LoadDataTransferJob
    <Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' When Job is Nothing the element is left out and the deserialized Job stays Nothing, so
        ''' callers must check it before use.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Job", EmitDefaultValue:=False)> _
        Private m_Job As Objects.ScheduleRunner.DataTransferJob
        Public Property Job() As Objects.ScheduleRunner.DataTransferJob
            Get
                Return m_Job
            End Get
            Set(ByVal value As Objects.ScheduleRunner.DataTransferJob)
                m_Job = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadDataTransferJob.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class


    <ServiceModel.MessageContract(WrapperName:="LoadDataTransferJob.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class

End Namespace
