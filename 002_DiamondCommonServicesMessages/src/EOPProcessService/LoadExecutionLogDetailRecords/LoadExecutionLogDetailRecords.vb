' Defines the messages for loading the detail records of one execution log, which come back as a
' DataTable.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.LoadExecutionLogDetailRecords

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' On an auto-property the data member name is the property name, ExecutionLogId, and an ID
		''' of 0 is not sent.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property ExecutionLogId As Integer

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing table is omitted and arrives as Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Records As DataTable

	End Class
	<MessageContract(WrapperName:="LoadExecutionLogDetailRecords.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="LoadExecutionLogDetailRecords.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class

End Namespace
