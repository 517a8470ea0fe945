' Represents one pay-to-the-order-of entry attached to a claim payee: its own id, the payee id, a
' phrase id, a display order and a description. Values are stored through the inherited
' SetFieldValue. The description is normalized around serialization: blank text becomes Nothing
' before writing so it is omitted, it is restored to String.Empty after writing, and missing text
' becomes String.Empty after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Payee

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This object represents the properties and methods of a PayToTheOrderOfItem in Claim Payee
	''' </summary>
	''' -----------------------------------------------------------------------------
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimPayeePayToTheOrderOfItem")>
	<DataTable("connection_company", "ClaimTransactionPayeePttooItems", "", New String() {"claimtransactionpayeepttooitems_id", "claimpayee_id"})>
	Public Class PayToTheOrderOfItem
		Inherits InsObject

#Region " Variables "

		''' <summary>
		''' The contract name keeps the casing "PTTOOITems" exactly. It is the element name in
		''' serialized messages, so any peer expecting that name stops matching if it is changed.
		''' </summary>
		<DataField("claimtransactionpayeepttooitems_id")>
		<DataMember(Name:="ClaimTransactionPayeePTTOOITemsId", EmitDefaultValue:=False)>
		Protected m_ClaimTransactionPayeePTTOOITemsId As Integer

		<DataField("claimpayee_id")>
		<DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
		Protected m_ClaimPayeeId As Integer

		<DataField("claimpayeephrase_id")>
		<DataMember(Name:="ClaimPayeePhraseId", EmitDefaultValue:=False)>
		Protected m_ClaimPayeePhraseId As Integer

		''' <summary>
		''' Integer members with EmitDefaultValue:=False are not written when 0, so after a round
		''' trip a DisplayOrder of 0 looks the same as an absent one.
		''' </summary>
		<DataField("display_order")>
		<DataMember(Name:="DisplayOrder", EmitDefaultValue:=False)>
		Protected m_DisplayOrder As Integer

		''' <summary>
		''' The column is dscr while the contract member is Description. The two names come from
		''' separate attributes, so renaming one leaves the other unchanged.
		''' </summary>
		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

#End Region

#Region " Properties "

		'' -----------------------------------------------------------------------------
		'' <summary>
		'' Gets or sets the claim transaction payee PTTOOITems id
		'' </summary>
		'' -----------------------------------------------------------------------------
		Public Property ClaimTransactionPayeePTTOOITemsId() As Integer
			Get
				Return m_ClaimTransactionPayeePTTOOITemsId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimTransactionPayeePTTOOITemsId, Value, "ClaimTransactionPayeePTTOOITemsId", True)
			End Set
		End Property

		'' -----------------------------------------------------------------------------
		'' <summary>
		'' Gets or sets the ClaimPayeeId
		'' </summary>
		'' -----------------------------------------------------------------------------
		Public Property ClaimPayeeId() As Integer
			Get
				Return m_ClaimPayeeId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
			End Set
		End Property

		'' -----------------------------------------------------------------------------
		'' <summary>
		'' Gets or sets the Claim Payee Phrase Id
		'' </summary>
		'' -----------------------------------------------------------------------------
		Public Property ClaimPayeePhraseId() As Integer
			Get
				Return m_ClaimPayeePhraseId
			End Get
			Set(Value As Integer)
				SetFieldValue(m_ClaimPayeePhraseId, Value, "ClaimPayeePhraseId", True)
			End Set
		End Property

		'' -----------------------------------------------------------------------------
		'' <summary>
		'' Gets or sets the Display Order
		'' </summary>
		'' -----------------------------------------------------------------------------
		Public Property DisplayOrder() As Integer
			Get
				Return m_DisplayOrder
			End Get
			Set(Value As Integer)
				SetFieldValue(m_DisplayOrder, Value, "DisplayOrder", True)
			End Set
		End Property

		'' -----------------------------------------------------------------------------
		'' <summary>
		'' Gets or sets the Description
		'' </summary>
		'' -----------------------------------------------------------------------------
		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(Value As String)
				SetFieldValue(m_Description, Value, "Description", True)
			End Set
		End Property

#End Region

#Region " Serialization / Deserialization Methods "

		<OnSerializing> _
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' Whitespace-only text counts as blank, so a description of "  " is omitted and
			' becomes String.Empty after the following callback.
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized> _
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Runs after writing so the live object reads String.Empty instead of Nothing.
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' Covers messages where Description was omitted, including those written with the
			' blank-to-Nothing rule above.
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

#End Region

	End Class

End Namespace
