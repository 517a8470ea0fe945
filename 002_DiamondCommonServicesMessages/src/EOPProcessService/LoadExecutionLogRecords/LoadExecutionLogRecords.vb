' Defines the messages for loading execution log records between a begin date and an end date,
' with the records returned as a DataTable.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace EOPProcessService.LoadExecutionLogRecords

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The member names are BeginDate and EndDate. A date left at Date.MinValue is not written
		''' and reads back as Date.MinValue.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property BeginDate As Date
		<DataMember(EmitDefaultValue:=False)>
		Public Property EndDate As Date

	End Class
	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing table is left out and arrives as Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Records As DataTable

	End Class
	<MessageContract(WrapperName:="LoadExecutionLogRecords.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData) : End Class
	<MessageContract(WrapperName:="LoadExecutionLogRecords.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData) : End Class

End Namespace
