' Response payload for LoadTransaction carrying one TransactionData, registered as a known type
' for the data-contract serializer.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadTransaction
<DataContract>
<KnownType(GetType(TransactionData))>
Public Class ResponseData
	Inherits ResponseDataBase

	<DataMember(Name:="TransactionData", emitDefaultValue:=false)> 
	Private m_TransactionData As TransactionData

	Public Property TransactionData() As TransactionData
		Get
			' Created empty on first read so callers never receive Nothing.
			If m_TransactionData Is Nothing Then m_TransactionData = New TransactionData
			Return m_TransactionData
		End Get
		Set(value As TransactionData)
			m_TransactionData = value
		End Set
	End Property

End Class
End Namespace
