' Request payload for LoadTransactionPayeeList: claim keys, transaction category and type ids,
' flags for a new transaction and for a call from delete, a payment form type id and a collection
' of payees. Payee is registered as a known type so the serializer can handle the items in Payees.
' Its three serialization hooks are empty, so no strings are normalized here.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.LoadTransactionPayeeList
<DataContract>
<KnownType(GetType(Payee))>
Public Class RequestData
    Inherits RequestDataBase

	''' <summary>
	''' Booleans with emitDefaultValue false are sent only when True; False and absent read the same
	''' on the other side.
	''' </summary>
	<DataMember(Name:="NewTransaction", emitDefaultValue:=false)> 
	Private m_NewTransaction As Boolean

	Public Property NewTransaction() As Boolean
		Get
			Return m_NewTransaction
		End Get
		Set(value As Boolean)
			m_NewTransaction = value
		End Set
	End Property

	<DataMember(Name:="ClaimTransactionCategoryId", emitDefaultValue:=false)> 
	Private m_ClaimTransactionCategoryId As Integer

	Public Property ClaimTransactionCategoryId() As Integer
		Get
			Return m_ClaimTransactionCategoryId
		End Get
		Set(value As Integer)
			m_ClaimTransactionCategoryId = value
		End Set
	End Property

	<DataMember(Name:="ClaimTransactionTypeId", emitDefaultValue:=false)> 
	Private m_ClaimTransactionTypeId As Integer

	Public Property ClaimTransactionTypeId() As Integer
		Get
			Return m_ClaimTransactionTypeId
		End Get
		Set(value As Integer)
			m_ClaimTransactionTypeId = value
		End Set
	End Property

	<DataMember(Name:="CalledFromDelete", emitDefaultValue:=false)> 
	Private m_CalledFromDelete As Boolean

	Public Property CalledFromDelete() As Boolean
		Get
			Return m_CalledFromDelete
		End Get
		Set(value As Boolean)
			m_CalledFromDelete = value
		End Set
	End Property

	''' <summary>
	''' These integer keys are dropped from the message when 0 and deserialize back as 0.
	''' </summary>
	<DataMember(Name:="ClaimControlId", emitDefaultValue:=false)> 
	Private m_ClaimControlId As Integer

	Public Property ClaimControlId() As Integer
		Get
			Return m_ClaimControlId
		End Get
		Set(value As Integer)
			m_ClaimControlId = value
		End Set
	End Property

	<DataMember(Name:="ClaimantNum", emitDefaultValue:=false)> 
	Private m_ClaimantNum As Integer

	Public Property ClaimantNum() As Integer
		Get
			Return m_ClaimantNum
		End Get
		Set(value As Integer)
			m_ClaimantNum = value
		End Set
	End Property

	<DataMember(Name:="ClaimFeatureNum", emitDefaultValue:=false)> 
	Private m_ClaimFeatureNum As Integer

	Public Property ClaimFeatureNum() As Integer
		Get
			Return m_ClaimFeatureNum
		End Get
		Set(value As Integer)
			m_ClaimFeatureNum = value
		End Set
	End Property

	''' <summary>
	''' Protected and written through SetFieldValue with its name and True, unlike every other
	''' setter in this class.
	''' </summary>
	<DataMember(Name:="ClaimPaymentFormTypeId", EmitDefaultValue:=false)> 
	Protected m_ClaimPaymentFormTypeId As Integer

	Public Property ClaimPaymentFormTypeId() As Integer
		Get
			Return m_ClaimPaymentFormTypeId
		End Get
		Set(value As Integer)
            SetFieldValue(m_ClaimPaymentFormTypeId, value, "ClaimPaymentFormTypeId", True)
		End Set
	End Property

	''' <summary>
	''' Plain assignment in the setter; the getter creates an empty collection on first read, which
	''' is then serialized even with no items.
	''' </summary>
	<DataMember(Name:="Payees", EmitDefaultValue:=false)> 
	Private m_Payees As InsCollection(Of Payee)

	Public Property Payees() As InsCollection(Of Payee)
		Get
			if m_Payees Is Nothing Then m_Payees =  New InsCollection(Of Payee)
			Return m_Payees
		End Get
		Set(value As InsCollection(Of Payee))
			m_Payees = value
		End Set
	End Property

	''' <summary>
	''' Empty hooks: unlike PayeeListItem, nothing is changed before or after serialization.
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
