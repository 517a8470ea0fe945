' Carries one flag, EnableSchedules, for the DisableEnableAllSchedules call.
Namespace ScheduleRunnerService.DisableEnableAllSchedules
    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

#Region " Properties "

#Region " EnableSchedules "

        ''' <summary>
        ''' True is sent. False is omitted under EmitDefaultValue False, and a receiver reading a
        ''' missing flag gets False.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="EnableSchedules", EmitDefaultValue:=False)> _
        Private m_EnableSchedules As Boolean
        Public Property EnableSchedules() As Boolean
            Get
                Return m_EnableSchedules
            End Get
            Set(ByVal value As Boolean)
                m_EnableSchedules = value
            End Set
        End Property

#End Region

#End Region

    End Class
End Namespace
