' Contracts for deleting one spreadsheet by integer id, with an empty reply.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.DeleteSpreadsheet

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An id of 0 is omitted and reads back as 0, so it looks the same on the receiving side as
		''' a request whose id was never set.
		''' </summary>
		<DataMember(Name:="SpreadsheetId", EmitDefaultValue:=False)> _
			Private m_SpreadsheetId As Integer

		Public Property SpreadsheetId As Integer
			Get
				Return m_SpreadsheetId
			End Get
			Set(value As Integer)
				m_SpreadsheetId = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="DeleteSpreadsheet.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DeleteSpreadsheet.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
