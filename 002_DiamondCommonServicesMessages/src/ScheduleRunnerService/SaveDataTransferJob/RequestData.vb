' Carries one DataTransferJob to be saved.
Namespace ScheduleRunnerService.SaveDataTransferJob
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

#Region " Properties "

#Region " Job "

        ''' <summary>
        ''' A Nothing job is not emitted and arrives as Nothing; the property stores and returns the
        ''' value it was given without checks.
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

#End Region

#End Region

    End Class
End Namespace
