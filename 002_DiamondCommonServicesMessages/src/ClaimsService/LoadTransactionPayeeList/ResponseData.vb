Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects

Namespace ClaimsService.LoadTransactionPayeeList
''' <summary>
''' Returns a collection of payee list items in a data-contract service response, created on first
''' read so the getter never returns Nothing.
''' </summary>
<DataContract>
<KnownType(GetType(PayeeListItem))>
Public Class ResponseData
	Inherits ResponseDataBase

	''' <summary>
	''' Omitted from serialized output while still Nothing; once the getter has run, an empty
	''' collection is written instead.
	''' </summary>
	<DataMember(Name:="PayeeListItems", emitDefaultValue:=false)> 
	Private m_PayeeListItems As InsCollection(Of PayeeListItem)

	''' <summary>
	''' Read-only: callers fill the returned collection, and deserialization sets the private field
	''' directly, bypassing the getter.
	''' </summary>
	Public ReadOnly Property PayeeListItems() As InsCollection(Of PayeeListItem)
		Get
			If m_PayeeListItems Is Nothing Then m_PayeeListItems = New InsCollection(Of PayeeListItem)
			Return m_PayeeListItems
		End Get
	End Property

	''' <summary>
	''' All three callbacks have empty bodies, so they change nothing during serialization.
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
