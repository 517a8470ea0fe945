' Returns execution log records as a DataTable and defines the Request and Response wrappers for
' LoadExecutionLogRecords.
Namespace ScheduleRunnerService.LoadExecutionLogRecords

    <Runtime.Serialization.DataContract()>
    Public Class ResponseData

        Inherits ResponseDataBase

        Public Sub New()

        End Sub

        ''' <summary>
        ''' Serialized under the property name Records; a Nothing table is left out of the message
        ''' and arrives as Nothing.
        ''' </summary>
        <Runtime.Serialization.DataMember(EmitDefaultValue:=False)>
        Public Property Records As Data.DataTable

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadExecutionLogRecords.Request")>
    Public Class Request

        Inherits RequestBase(Of RequestData)

        Public Sub New()

        End Sub

    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadExecutionLogRecords.Response")>
    Public Class Response

        Inherits ResponseBase(Of ResponseData)

        Public Sub New()

        End Sub

    End Class

End Namespace
