' Carries the ServiceProcessJobId of the web request job to load.
Namespace ScheduleRunnerService.LoadWebRequestJob

    <Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        Public Sub New()

        End Sub

#Region "Properties"

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0, the same as an id never set.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="ServiceProcessJobId", EmitDefaultValue:=False)> _
        Private m_ServiceProcessJobId As Integer
        Public Property ServiceProcessJobId() As Integer
            Get
                Return m_ServiceProcessJobId
            End Get
            Set(ByVal value As Integer)
                m_ServiceProcessJobId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
