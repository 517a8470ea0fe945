' Contracts for loading spreadsheets by a list of ids. The request carries an integer array, and
' the reply carries an InsCollection of Spreadsheet objects.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace UtilityService.LoadSpreadsheet

	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing array is omitted, while an empty array is sent as an empty element. The setter
		''' stores the caller's array reference, so later changes to that array show through.
		''' </summary>
		<DataMember(Name:="SpreadsheetIds", EmitDefaultValue:=False)> _
		Protected m_SpreadsheetIds As Integer()

		Public Property SpreadsheetIds As Integer()
			Get
				Return m_SpreadsheetIds
			End Get
			Set(value As Integer())
				m_SpreadsheetIds = value
			End Set
		End Property

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A collection left as Nothing is omitted and deserializes as Nothing, so the response
		''' does not guarantee a collection.
		''' </summary>
		<DataMember(Name:="Spreadsheets", EmitDefaultValue:=False)> _
		Private m_Spreadsheets As Common.Objects.InsCollection(Of Common.Objects.Spreadsheet)

		Public Property Spreadsheets As Common.Objects.InsCollection(Of Common.Objects.Spreadsheet)
			Get
				Return m_Spreadsheets
			End Get
			Set(value As Common.Objects.InsCollection(Of Common.Objects.Spreadsheet))
				m_Spreadsheets = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadSpreadsheet.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadSpreadsheet.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
