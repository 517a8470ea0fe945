' Request contract for adding one change log record from a type id, optional client id,
' description and policy id, with an empty reply. Here the auto-properties carry the DataMember
' attributes, so the serializer goes through their getters and setters.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.AddChangeLogRecord

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember()> Public Property ChangeLogTypeId As Integer
		''' <summary>
		''' Only ClientId is dropped when it is zero; the other three members are always emitted, so
		''' a zero PolicyId or ChangeLogTypeId still travels as an explicit 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> Public Property ClientId As Integer
		<DataMember()> Public Property Description As String
		<DataMember()> Public Property PolicyId As Integer
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
	End Class

	<MessageContract(WrapperName:="AddChangeLogRecord.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="AddChangeLogRecord.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
