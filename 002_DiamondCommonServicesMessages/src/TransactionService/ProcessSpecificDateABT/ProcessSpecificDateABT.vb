' Message contracts for an operation that takes one date and returns no data of its own. Request
' and Response tie the data classes to their generic base types and fix the body wrapper element
' names.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace TransactionService.ProcessSpecificDateABT

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' EmitDefaultValue False leaves the element out while the date is still DateTime.MinValue,
		''' so an unset date reaches the receiver as MinValue again.
		''' </summary>
		<DataMember(Name:="ABTDate", EmitDefaultValue:=False)>
		Private m_ABTDate As DateTime

		Public Property ABTDate As DateTime
			Get
				Return m_ABTDate
			End Get
			Set(value As DateTime)
				m_ABTDate = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		' Nothing ever gets returned

	End Class

	<MessageContract(WrapperName:="ProcessSpecificDateABT.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="ProcessSpecificDateABT.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
