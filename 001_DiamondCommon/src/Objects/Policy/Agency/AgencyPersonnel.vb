' Holds display data for one agency: its id, name, group, code, active flag, an assigned user id,
' an address id, and a phone id and number. Each field maps to a data column and a data-contract
' member, and the properties pass writes through the inherited SetFieldValue. The three callbacks
' keep blank strings out of the serialized output. They turn them back into empty strings after
' writing and after reading, so the six string fields are never left as Nothing on a live
' instance.
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

	''' <summary>
	''' The contract namespace and member names must stay fixed for serialized data to keep matching
	''' this type.
	''' </summary>
	<Serializable()>
	<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class AgencyPersonnel
		Inherits InsObject

#Region " Private Members "

		''' <summary>
		''' Fields here are Private, so derived classes must go through the properties to change
		''' them.
		''' </summary>
		<DataField("agency_id")> _
		<System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyID", EmitDefaultValue:=False)> _
		Private m_AgencyID As IdValue

		<DataField("display_name")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="DisplayName", EmitDefaultValue:=False)>
		Private m_DisplayName As String

		<DataField("agency_group")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyGroup", EmitDefaultValue:=False)>
		Private m_AgencyGroup As String

		<DataField("agency_code")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyCode", EmitDefaultValue:=False)>
		Private m_AgencyCode As String

		''' <summary>
		''' AgencyStatus is a Boolean with EmitDefaultValue False, so False is never written and an
		''' absent member reads back as False.
		''' </summary>
		<DataField("agency_status")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyStatus", EmitDefaultValue:=False)>
		Private m_AgencyStatus As Boolean

		''' <summary>
		''' The IdValue fields (AgencyID, ASRUserID, AddressID, PhoneID) are not handled by the
		''' callbacks. Only the string fields are normalized.
		''' </summary>
		<DataField("asr_users_id")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="ASRUserID", EmitDefaultValue:=False)>
		Private m_ASRUserID As IdValue

		<DataField("address_id")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="AddressID", EmitDefaultValue:=False)>
		Private m_AddressID As IdValue

		<DataField("description")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="Description", EmitDefaultValue:=False)>
		Private m_Description As String

		<DataField("display_address")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="DisplayAddress", EmitDefaultValue:=False)>
		Private m_DisplayAddress As String

		''' <summary>
		''' PhoneNum is kept as text alongside PhoneID, and like the other strings it becomes ""
		''' when blank rather than staying Nothing.
		''' </summary>
		<DataField("phone_num")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="PhoneNum", EmitDefaultValue:=False)>
		Private m_PhoneNum As String

		<DataField("phone_id")>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="PhoneID", EmitDefaultValue:=False)>
		Private m_PhoneID As IdValue

#End Region

#Region " Public Properties "

		''' <summary>
		''' Property names are passed to SetFieldValue as string literals, so they must be updated
		''' by hand if a property is renamed.
		''' </summary>
		Public Property AgencyID() As IdValue
			Get
				Return m_AgencyID
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_AgencyID, value, "AgencyID")
			End Set
		End Property

		Public Property DisplayName() As String
			Get
				Return m_DisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DisplayName, value, "DisplayName")
			End Set
		End Property

		Public Property AgencyGroup() As String
			Get
				Return m_AgencyGroup
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AgencyGroup, value, "AgencyGroup")
			End Set
		End Property

		Public Property AgencyCode() As String
			Get
				Return m_AgencyCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AgencyCode, value, "AgencyCode")
			End Set
		End Property

		Public Property AgencyStatus() As Boolean
			Get
				Return m_AgencyStatus
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_AgencyStatus, value, "AgencyStatus")
			End Set
		End Property

		Public Property ASRUserID() As IdValue
			Get
				Return m_ASRUserID
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_ASRUserID, value, "ASRUserID")
			End Set
		End Property

		Public Property AddressID() As IdValue
			Get
				Return m_AddressID
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_AddressID, value, "AddressID")
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_Description, value, "Description")
			End Set
		End Property

		Public Property DisplayAddress() As String
			Get
				Return m_DisplayAddress
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DisplayAddress, value, "DisplayAddress")
			End Set
		End Property

		Public Property PhoneNum() As String
			Get
				Return m_PhoneNum
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_PhoneNum, value, "PhoneNum")
			End Set
		End Property

		Public Property PhoneID() As IdValue
			Get
				Return m_PhoneID
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(m_PhoneID, value, "PhoneID")
			End Set
		End Property

#End Region

#Region " On Serialization Methods "

		''' <summary>
		''' Before writing, each blank or whitespace-only string is set to Nothing so it is omitted.
		''' A DisplayName of " " is not written at all.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
			If String.IsNullOrWhiteSpace(m_AgencyGroup) Then m_AgencyGroup = Nothing
			If String.IsNullOrWhiteSpace(m_AgencyCode) Then m_AgencyCode = Nothing
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
			If String.IsNullOrWhiteSpace(m_DisplayAddress) Then m_DisplayAddress = Nothing
			If String.IsNullOrWhiteSpace(m_PhoneNum) Then m_PhoneNum = Nothing
		End Sub

		''' <summary>
		''' After writing, the strings nulled above become String.Empty. Whitespace-only values such
		''' as " " are therefore replaced by "" once serialized.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_AgencyGroup Is Nothing Then m_AgencyGroup = String.Empty
			If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
			If m_PhoneNum Is Nothing Then m_PhoneNum = String.Empty
		End Sub

		''' <summary>
		''' After reading, any string whose member was absent is still Nothing, since no constructor
		''' runs, and is set to "" to match the state OnSerializedMethod leaves.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_AgencyGroup Is Nothing Then m_AgencyGroup = String.Empty
			If m_AgencyCode Is Nothing Then m_AgencyCode = String.Empty
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_DisplayAddress Is Nothing Then m_DisplayAddress = String.Empty
			If m_PhoneNum Is Nothing Then m_PhoneNum = String.Empty
		End Sub

#End Region

	End Class

End Namespace
