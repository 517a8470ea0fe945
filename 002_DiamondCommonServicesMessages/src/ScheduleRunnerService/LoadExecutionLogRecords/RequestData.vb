' Carries a date range as two auto-implemented properties.
Namespace ScheduleRunnerService.LoadExecutionLogRecords

    <Runtime.Serialization.DataContract()>
    Public Class RequestData

        Inherits RequestDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' With no Name given, each member is serialized under its property name; a date left at
        ''' Date.MinValue is omitted.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property BeginDate() As Date

        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property EndDate() As Date

    End Class

End Namespace
