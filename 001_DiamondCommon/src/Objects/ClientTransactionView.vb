Imports System.Runtime.Serialization

Namespace Objects

	''' <summary>
	''' A single transaction in a client's history; ClientView holds these in its Transactions
	''' collection.
	''' </summary>
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ClientTransactionView
		Inherits InsPolicyObject

#Region "Constructors"

		''' <summary>
		''' Field initializers run as part of this constructor, so an object built here starts with
		''' String.Empty text and zero integers before any property is set.
		''' </summary>
		Public Sub New()
			MyBase.New
		End Sub

#End Region

#Region "Data Member Variables"

		''' <summary>
		''' Each field carries two names: the DataField name and the DataMember name used on the
		''' wire. Renaming a DataMember Name changes the message contract, not just the code.
		''' EmitDefaultValue:=False leaves Nothing strings and zero integers out of the output, and
		''' the serializing hook relies on this.
		''' </summary>
		<Attributes.DataField("type", True)>
		<DataMember(Name:="TransactionType", EmitDefaultValue:=False)>
		Private m_TransactionType As String = String.Empty

		<Attributes.DataField("category", True)>
		<DataMember(Name:="Category", EmitDefaultValue:=False)>
		Private m_Category As String = String.Empty

		''' <summary>
		''' This field has no initializer. The serialization hooks move it between its empty state
		''' and its nothing state around each write and read.
		''' </summary>
		<Attributes.DataField("date", True)>
		<DataMember(Name:="TransactionDate", EmitDefaultValue:=False)>
		Private m_TransactionDate As InsDateTime

		<Attributes.DataField("status", True)>
		<DataMember(Name:="Status", EmitDefaultValue:=False)>
		Private m_Status As String = String.Empty

		<Attributes.DataField("policy", True)>
		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Private m_Policy As String = String.Empty

		<Attributes.DataField("dscr", True)>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Private m_Description As String = String.Empty

		''' <summary>
		''' A zero order is omitted from the message and reads back as zero, so it round-trips
		''' unchanged without a hook. The same holds for the other Int32 members.
		''' </summary>
		<Attributes.DataField("billingactivityorder", True)>
		<DataMember(Name:="BillingActivityOrder", EmitDefaultValue:=False)>
		Private m_BillingActivityOrder As Int32

		<Attributes.DataField("users_id", True)>
		<DataMember(Name:="UserID", EmitDefaultValue:=False)>
		Private m_UserId As Int32

		<Attributes.DataField("login_name", True)>
		<DataMember(Name:="LoginName", EmitDefaultValue:=False)>
		Private m_LoginName As String = String.Empty

		<Attributes.DataField("policystatuscode_id", True)>
		<DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)>
		Private m_PolicyStatusCodeId As Int32

		''' <summary>
		''' Unlike the other fields this one is Protected, so derived classes can assign it directly
		''' without going through SetFieldValue.
		''' </summary>
		<Attributes.DataField("agency_id", True)>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Protected m_AgencyId As Int32

		<Attributes.DataField("agencygroup_id", True)>
		<DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
		Protected m_AgencyGroupId As Int32

#End Region

#Region "Properties"

		''' <summary>
		''' Every setter in this region passes the backing field, the new value, a name and True to
		''' SetFieldValue instead of assigning the field directly.
		''' </summary>
		Public Property TransactionType() As String
			Get
				Return m_TransactionType
			End Get
			Set(ByVal value As String)
				' The name passed here is the property name, which is not always the DataMember
				' name. Keep both in step when renaming.
				SetFieldValue(Of String)(m_TransactionType, value, "TransactionType", True)
			End Set
		End Property

		Public Property Category() As String
			Get
				Return m_Category
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Category, value, "Category", True)
			End Set
		End Property

		Public Property TransactionDate() As InsDateTime
			Get
				Return m_TransactionDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_TransactionDate, value, "TransactionDate", True)
			End Set
		End Property

		Public Property Status() As String
			Get
				Return m_Status
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Status, value, "Status", True)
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

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property BillingActivityOrder() As Int32
			Get
				Return m_BillingActivityOrder
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_BillingActivityOrder, value, "BillingActivityOrder", True)
			End Set
		End Property

		Public Property UserId() As Int32
			Get
				Return m_UserId
			End Get
			Set(value As Int32)
				' The name here is "UserId", while the DataMember is named "UserID". The two must
				' not be confused.
				SetFieldValue(Of Int32)(m_UserId, value, "UserId", True)
			End Set
		End Property

		Public Property LoginName() As String
			Get
				Return m_LoginName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_LoginName, value, "LoginName", True)
			End Set
		End Property

		Public Property PolicyStatusCodeId() As Int32
			Get
				Return m_PolicyStatusCodeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
			End Set
		End Property

		Public Property AgencyId() As Int32
			Get
				Return m_AgencyId
			End Get
			Set(value As Int32)
				' AgencyId and AgencyGroupId use the same setter path as the private members, even
				' though subclasses can also write their fields directly.
				SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", True)
			End Set
		End Property

		Public Property AgencyGroupId() As Int32
			Get
				Return m_AgencyGroupId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AgencyGroupId, value, "AgencyGroupId", True)
			End Set
		End Property

#End Region


#Region "Serialization Events"

		''' <summary>
		''' Blank or whitespace-only text becomes Nothing and an empty transaction date switches to
		''' its nothing state, so none of them are written. This alters the live object until
		''' OnSerializedMethod runs.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' IsNullOrWhiteSpace clears whitespace-only text as well as empty text. For example, a
			' Status of "  " becomes Nothing here, so it is not emitted.
			If (String.IsNullOrWhiteSpace(m_TransactionType)) Then
				m_TransactionType = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_Category)) Then
				m_Category = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_Status)) Then
				m_Status = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_Policy)) Then
				m_Policy = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If
			' LoginName is the last of the six string members. Any new string member needs
			' matching lines here, in OnSerializedMethod and in OnDeserializedMethod.
			If (String.IsNullOrWhiteSpace(m_LoginName)) Then
				m_LoginName = Nothing
			End If

			' Only the empty state is switched to nothing. A date with a value is left as it is
			' and written normally.
			If (m_TransactionDate.IsEmpty) Then
				m_TransactionDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Restores the live object after the write. Whitespace-only text comes back as
		''' String.Empty rather than its original characters.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' The checks here must mirror the list in OnSerializingMethod. A field cleared there
			' but not restored here would stay Nothing on the live object after the write.
			If (m_TransactionType Is Nothing) Then
				m_TransactionType = String.Empty
			End If
			If (m_Category Is Nothing) Then
				m_Category = String.Empty
			End If
			' Continuing the example, the Status "  " that was cleared before the write comes back
			' here as String.Empty.
			If (m_Status Is Nothing) Then
				m_Status = String.Empty
			End If
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
			If (m_LoginName Is Nothing) Then
				m_LoginName = String.Empty
			End If

			' This reverses only the SetToNothing done before the write. A date that was already
			' in its nothing state before serializing also ends up empty.
			If (m_TransactionDate.IsNothing) Then
				m_TransactionDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Members left out of the message arrive as Nothing because field initializers are skipped
		''' on deserialization. Each is reset to String.Empty, and a nothing date to empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' For example, a message with no Policy element leaves m_Policy as Nothing, and this
			' turns it into String.Empty. The Policy getter therefore returns empty text rather
			' than Nothing for an omitted member.
			If (m_TransactionType Is Nothing) Then
				m_TransactionType = String.Empty
			End If
			If (m_Category Is Nothing) Then
				m_Category = String.Empty
			End If
			If (m_Status Is Nothing) Then
				m_Status = String.Empty
			End If
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If
			If (m_LoginName Is Nothing) Then
				m_LoginName = String.Empty
			End If

			' This gives a deserialized object the same date state as one whose date was omitted
			' when it was written: empty rather than nothing.
			If (m_TransactionDate.IsNothing) Then
				m_TransactionDate.SetToEmpty()
			End If
		End Sub

#End Region
	End Class

End Namespace
