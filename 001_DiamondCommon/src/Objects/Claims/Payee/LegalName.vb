' Carries only the claim payee id for a payee's legal name and inherits everything else from
' ClaimEntity. Its getter always hands back an IdValue, never Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Payee

	''' -----------------------------------------------------------------------------
	''' <summary>
	''' This object represents the properties and methods of a Payee Legal Name
	''' </summary>
	''' -----------------------------------------------------------------------------
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimPayeeLegalName")>
	<DataTable("connection_company", Nothing, Nothing, New String() {"claimpayee_id"})>
	<Global.Diamond.Common.Attributes.Entity("ClaimPayeeNameLink", "ClaimPayeeAddressLink", "ClaimPayeePhoneLink", "ClaimPayeeEmailLink", True, False, False, False, False)>
	Public Class LegalName
		Inherits ClaimEntity

		<DataField("claimpayee_id")>
		<DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)>
		Protected m_ClaimPayeeId As IdValue

		''' -----------------------------------------------------------------------------
		''' <summary>
		''' Gets or sets the Claim payeeId value
		''' </summary>
		Public Property ClaimPayeeId() As IdValue
			Get
				' Creates the IdValue lazily on first read, for example when a deserialized
				' message omitted it. Callers can then use the result without a null check, and
				' later reads return that same stored instance.
				If m_ClaimPayeeId Is Nothing Then m_ClaimPayeeId = New IdValue
				Return m_ClaimPayeeId
			End Get
			Set(Value As IdValue)
				SetFieldValue(m_ClaimPayeeId, Value, "ClaimPayeeId", True)
			End Set
		End Property

	End Class

End Namespace
