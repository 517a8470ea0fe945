' Response payload for LoadTransactionTypes returning a collection of transaction type versions,
' with TransactionTypeVersion registered as a known type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadTransactionTypes
<DataContract>
<KnownType(GetType(TransactionTypeVersion))>
Public Class ResponseData
	Inherits ResponseDataBase

	<DataMember(Name:="ClaimTransactionTypes", emitDefaultValue:=false)> 
	Private m_ClaimTransactionTypes As InsCollection(Of TransactionTypeVersion)

	''' <summary>
	''' Read-only, so callers fill the returned collection rather than replacing it; it is created
	''' empty on first read, while deserialization writes the field directly.
	''' </summary>
	Public ReadOnly Property ClaimTransactionTypes() As InsCollection(Of TransactionTypeVersion)
		Get
			If m_ClaimTransactionTypes Is Nothing Then m_ClaimTransactionTypes = New InsCollection(Of TransactionTypeVersion)
			Return m_ClaimTransactionTypes
		End Get
	End Property

	''' <summary>
	''' The hooks are empty, so nothing changes around serialization.
	''' </summary>
	<OnSerializing()> _
	Friend Sub OnSerializingMethod(context As StreamingContext)
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(context As StreamingContext)
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(context As StreamingContext)
	End Sub

End Class
End Namespace
