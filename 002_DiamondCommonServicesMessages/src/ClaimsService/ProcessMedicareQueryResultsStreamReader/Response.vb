' Returns a Success flag from ProcessMedicareQueryResultsStreamReader inside the operation's
' response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ProcessMedicareQueryResultsStreamReader
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False value is the default, so it is not written, and the receiver reads False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean = Nothing

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property


	End Class

	<MessageContract(WrapperName:="ProcessMedicareQueryResultsStreamReader.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
