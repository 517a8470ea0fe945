' Carries the ServiceProcessScheduleId for an UpdateSchedule call.
Namespace ScheduleRunnerService.UpdateSchedule

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

#Region "ServiceProcessScheduleId"
        ''' <summary>
        ''' An id of 0 is not serialized and reads back as 0, so 0 cannot be told apart from an id
        ''' never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ServiceProcessScheduleId", EmitDefaultValue:=False)> _
        Private m_ServiceProcessScheduleId As Integer
        Public Property ServiceProcessScheduleId() As Integer
            Get
                Return m_ServiceProcessScheduleId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessScheduleId = value
            End Set
        End Property
#End Region

    End Class

End Namespace
