' Holds one client payment row as flat fields: each field is mapped to a column by DataField and
' to a contract name by DataMember, and each property setter goes through the inherited
' SetFieldValue. Three serialization hooks work as a set around every write and read. Before
' writing, blank strings and an empty check date are cleared so that EmitDefaultValue:=False
' leaves them out. After writing they are put back, and after reading, any member the payload left
' out is filled in so the string properties return String.Empty rather than Nothing.
Imports System.Runtime.Serialization

Namespace Objects

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ClientPaymentView
		Inherits InsObject

#Region "Constructors"

		Public Sub New()
			MyBase.New
		End Sub

#End Region

#Region "Data Member Variables"
		''' <summary>
		''' With EmitDefaultValue:=False, each Int32 field here is left out of the serialized form
		''' when it is zero, and a reader then gets zero back, so zero and absent cannot be told
		''' apart.
		''' </summary>
		<Attributes.DataField("client_id")>
		<DataMember(Name:="ClientID", EmitDefaultValue:=False)>
		Private m_ClientID As Int32

		<Attributes.DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Int32

		''' <summary>
		''' String fields start as String.Empty so their getters do not hand out Nothing on a new
		''' instance; the hooks below keep that true around serialization.
		''' </summary>
		<Attributes.DataField("policy")>
		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Private m_Policy As String = String.Empty

		<Attributes.DataField("activeimage_num")>
		<DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)>
		Private m_ActiveImageNumber As Int32

		<Attributes.DataField("lastimage_num")>
		<DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)>
		Private m_LastImageNumber As Int32

		<Attributes.DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Private m_Amount As Decimal

		''' <summary>
		''' The check date is an InsDateTime, and the hooks switch it between its empty and nothing
		''' states through IsEmpty, SetToNothing, IsNothing and SetToEmpty.
		''' </summary>
		<Attributes.DataField("check_date")>
		<DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
		Private m_CheckDate As InsDateTime

		<Attributes.DataField("check_num")>
		<DataMember(Name:="CheckNumber", EmitDefaultValue:=False)>
		Private m_CheckNumber As String = String.Empty

		<Attributes.DataField("billingcash_num")>
		<DataMember(Name:="BillingCashNumber", EmitDefaultValue:=False)>
		Private m_BillingCashNumber As Int32

		<Attributes.DataField("billingcashtype_id")>
		<DataMember(Name:="BillingCashID", EmitDefaultValue:=False)>
		Private m_BillingCashID As Int32

		<Attributes.DataField("transfer_from_policy")>
		<DataMember(Name:="TransferFromPolicy", EmitDefaultValue:=False)>
		Private m_TransferFromPolicy As String = String.Empty

		<Attributes.DataField("transfer_to_policy")>
		<DataMember(Name:="TransferToPolicy", EmitDefaultValue:=False)>
		Private m_TransferToPolicy As String = String.Empty

#End Region

#Region "Properties"
		Public Property ClientID() As Int32
			Get
				Return m_ClientID
			End Get
			Set(value As Int32)
				' Each setter passes the field itself, the new value, the contract name and True
				' to SetFieldValue instead of assigning directly, so whatever the base class does
				' on a change happens alike for every property.
				SetFieldValue(Of Int32)(m_ClientID, value, "ClientID", True)
			End Set
		End Property

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		Public Property Policy() As String
			Get
				Return m_Policy
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Policy, value, "Policy", True)
			End Set
		End Property

		Public Property ActiveImageNumber() As Int32
			Get
				Return m_ActiveImageNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ActiveImageNumber, value, "ActiveImageNumber", True)
			End Set
		End Property

		Public Property LastImageNumber() As Int32
			Get
				Return m_LastImageNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_LastImageNumber, value, "LastImageNumber", True)
			End Set
		End Property

		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
			End Set
		End Property

		Public Property CheckDate() As InsDateTime
			Get
				Return m_CheckDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_CheckDate, value, "CheckDate", True)
			End Set
		End Property

		Public Property CheckNumber() As String
			Get
				Return m_CheckNumber
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_CheckNumber, value, "CheckNumber", True)
			End Set
		End Property

		Public Property BillingCashNumber() As Int32
			Get
				Return m_BillingCashNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_BillingCashNumber, value, "BillingCashNumber", True)
			End Set
		End Property

		Public Property BillingCashID() As Int32
			Get
				Return m_BillingCashID
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_BillingCashID, value, "BillingCashID", True)
			End Set
		End Property

		Public Property TransferFromPolicy() As String
			Get
				Return m_TransferFromPolicy
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_TransferFromPolicy, value, "TransferFromPolicy", True)
			End Set
		End Property

		Public Property TransferToPolicy() As String
			Get
				Return m_TransferToPolicy
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_TransferToPolicy, value, "TransferToPolicy", True)
			End Set
		End Property

#End Region

#Region "Serialization Events"

		''' <summary>
		''' Runs just before the object is written. Strings that are Nothing, empty or whitespace
		''' only become Nothing, which EmitDefaultValue:=False then omits; for example, a
		''' CheckNumber of three spaces is not written at all. This changes the live object, so
		''' OnSerializedMethod has to undo it.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_Policy)) Then
				m_Policy = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_CheckNumber)) Then
				m_CheckNumber = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_TransferFromPolicy)) Then
				m_TransferFromPolicy = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_TransferToPolicy)) Then
				m_TransferToPolicy = Nothing
			End If

			' The check date gets the same treatment: an empty date is moved to its nothing state
			' so that it is left out too.
			If (m_CheckDate.IsEmpty) Then
				m_CheckDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Runs after writing and sets Nothing strings back to String.Empty. The original
		''' whitespace is not restored, so a CheckNumber of three spaces reads back as String.Empty
		''' from here on.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If
			If (m_CheckNumber Is Nothing) Then
				m_CheckNumber = String.Empty
			End If
			If (m_TransferFromPolicy Is Nothing) Then
				m_TransferFromPolicy = String.Empty
			End If
			If (m_TransferToPolicy Is Nothing) Then
				m_TransferToPolicy = String.Empty
			End If

			If (m_CheckDate.IsNothing) Then
				m_CheckDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Runs after reading. A data-contract deserializer does not run field initializers, so
		''' members missing from the payload arrive as Nothing; this restores the String.Empty and
		''' empty-date defaults the properties otherwise start with.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If
			If (m_CheckNumber Is Nothing) Then
				m_CheckNumber = String.Empty
			End If
			If (m_TransferFromPolicy Is Nothing) Then
				m_TransferFromPolicy = String.Empty
			End If
			If (m_TransferToPolicy Is Nothing) Then
				m_TransferToPolicy = String.Empty
			End If

			If (m_CheckDate.IsNothing) Then
				m_CheckDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class

End Namespace
