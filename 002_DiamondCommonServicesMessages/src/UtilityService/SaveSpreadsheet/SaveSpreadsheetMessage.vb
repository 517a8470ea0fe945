' Contracts for saving one Spreadsheet object. The request and the reply each carry their own
' Spreadsheet field under the same element name.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.SaveSpreadsheet

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Spreadsheet left as Nothing is omitted, and the receiver sees Nothing for it.
		''' </summary>
		<DataMember(Name:="Spreadsheet", EmitDefaultValue:=False)> _
		Private m_Spreadsheet As Common.Objects.Spreadsheet

		Public Property Spreadsheet As Common.Objects.Spreadsheet
			Get
				Return m_Spreadsheet
			End Get
			Set(value As Common.Objects.Spreadsheet)
				m_Spreadsheet = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The response has its own field, separate from the request's instance. Any changes the
		''' service makes reach the caller only through this copy, and a Nothing value reads back as
		''' Nothing.
		''' </summary>
		<DataMember(Name:="Spreadsheet", EmitDefaultValue:=False)> _
		Private m_Spreadsheet As Common.Objects.Spreadsheet

		Public Property Spreadsheet As Common.Objects.Spreadsheet
			Get
				Return m_Spreadsheet
			End Get
			Set(value As Common.Objects.Spreadsheet)
				m_Spreadsheet = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveSpreadsheet.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="SaveSpreadsheet.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
