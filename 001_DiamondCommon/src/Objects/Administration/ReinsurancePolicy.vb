' Defines two contract types. ReinsurancePolicy holds one reinsurance record: its own id, a policy
' id and image number, a treaty id, an active flag, two dates, and policy number and holder name
' text. Its DataTable attribute lists policy_id and policyimage_num after the key column.
' ReinsurancePolicyName is a key-and-text row read from the vntKey and vntText columns, tagged
' with company, state and LobId values. Setters in both types route through SetFieldValue, and
' only ReinsurancePolicyName has serialization callbacks, all for DisplayName.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "ReinsurancePolicy", "reinsurancepolicy_id", "policy_id", "policyimage_num")>
	Public Class ReinsurancePolicy
		Inherits InsObject

#Region " Properties "


		<DataField("reinsurancepolicy_id")>
		<DataMember(Name:="ReinsurancePolicyId", EmitDefaultValue:=False)>
		Protected m_ReinsurancePolicyId As Integer
		Public Property ReinsurancePolicyId As Integer
			Get
				Return m_ReinsurancePolicyId
			End Get
			Set
				SetFieldValue(m_ReinsurancePolicyId, Value, "ReinsurancePolicyId", True)
			End Set
		End Property

		<DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Integer
		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set
				SetFieldValue(m_PolicyId, Value, "PolicyId", True)
			End Set
		End Property

		<DataField("policyimage_num")>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Protected m_PolicyImageNum As Integer
		Public Property PolicyImageNum As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set
				SetFieldValue(m_PolicyImageNum, Value, "PolicyImageNum", True)
			End Set
		End Property


		''' <summary>
		''' The property and contract member are named TreatyId while the column is
		''' reinsurancetreaty_id, so anything working by column name must use the longer form.
		''' </summary>
		<DataField("reinsurancetreaty_id")>
		<DataMember(Name:="TreatyId", EmitDefaultValue:=False)>
		Protected m_TreatyId As Integer
		Public Property TreatyId As Integer
			Get
				Return m_TreatyId
			End Get
			Set
				SetFieldValue(m_TreatyId, Value, "TreatyId", True)
			End Set
		End Property


		<DataField("active")>
		<DataMember(Name:="Active", EmitDefaultValue:=False)>
		Protected m_Active As Boolean
		Public Property Active As Boolean
			Get
				Return m_Active
			End Get
			Set
				SetFieldValue(m_Active, Value, "Active", True)
			End Set
		End Property

		''' <summary>
		''' An unset Date holds Date.MinValue, which EmitDefaultValue:=False omits, so a receiver
		''' gets Date.MinValue back.
		''' </summary>
		<DataField("added_date")>
		<DataMember(Name:="AddedDate", EmitDefaultValue:=False)>
		Protected m_AddedDate As Date
		Public Property AddedDate As Date
			Get
				Return m_AddedDate
			End Get
			Set
				SetFieldValue(m_AddedDate, Value, "AddedDate", True)
			End Set
		End Property

		''' <summary>
		''' PCAddedDate is serialized and defaulted the same way as AddedDate, independently of it.
		''' </summary>
		<DataField("pcadded_date")>
		<DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
		Protected m_PCAddedDate As Date
		Public Property PCAddedDate As Date
			Get
				Return m_PCAddedDate
			End Get
			Set
				SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", True)
			End Set
		End Property

		''' <summary>
		''' No constructor or callback touches these strings, so they start as Nothing, and an empty
		''' string is still written out.
		''' </summary>
		<DataField("policy_number")>
		<DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Protected m_PolicyNumber As String
		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set
				SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
			End Set
		End Property

		<DataField("policyholder_name")>
		<DataMember(Name:="PolicyholderName", EmitDefaultValue:=False)>
		Protected m_PolicyholderName As String
		Public Property PolicyholderName As String
			Get
				Return m_PolicyholderName
			End Get
			Set
				SetFieldValue(m_PolicyholderName, Value, "PolicyholderName", True)
			End Set
		End Property


#End Region

	End Class


	''' <summary>
	''' Has no constructor, so DisplayName is Nothing on a new object until it is set or a
	''' serialization callback runs.
	''' </summary>
	<Serializable()>
	<DataContract(Name:="ReinsurancePolicyName", Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ReinsurancePolicyName
		Inherits InsObject

#Region " Properties "


		''' <summary>
		''' The vntKey column fills ReinsurancePolicyId and vntText fills DisplayName, so any query
		''' feeding this type must return columns with those names.
		''' </summary>
		<DataField("vntKey")>
		<DataMember(Name:="ReinsurancePolicyId", EmitDefaultValue:=False)>
		Protected m_ReinsurancePolicyId As Integer
		Public Property ReinsurancePolicyId As Integer
			Get
				Return m_ReinsurancePolicyId
			End Get
			Set
				SetFieldValue(m_ReinsurancePolicyId, Value, "ReinsurancePolicyId", True)
			End Set
		End Property

		<DataField("vntText")>
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)>
		Protected m_DisplayName As String
		Public Property DisplayName As String
			Get
				Return m_DisplayName
			End Get
			Set
				SetFieldValue(m_DisplayName, Value, "DisplayName", True)
			End Set
		End Property

		<DataField("company_id")>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer
		Public Property CompanyId As Integer
			Get
				Return m_CompanyId
			End Get
			Set
				SetFieldValue(m_CompanyId, Value, "CompanyId", True)
			End Set
		End Property

		''' <summary>
		''' Zero ids are omitted from output under EmitDefaultValue:=False and read back as 0.
		''' </summary>
		<DataField("state_id")>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer
		Public Property StateId As Integer
			Get
				Return m_StateId
			End Get
			Set
				SetFieldValue(m_StateId, Value, "StateId", True)
			End Set
		End Property

		<DataField("lob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer
		Public Property LobId As Integer
			Get
				Return m_LobId
			End Get
			Set
				SetFieldValue(m_LobId, Value, "LobId", True)
			End Set
		End Property

#End Region

#Region " OnSerialization / OnDeserialization methods "

		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)

			' Blank or whitespace-only DisplayName text becomes Nothing, so the member is omitted.
			If (String.IsNullOrWhiteSpace(m_DisplayName)) Then
				m_DisplayName = Nothing
			End If

		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)

			' Puts String.Empty back after writing, so a DisplayName of "  " ends as String.Empty.
			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If

		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			' An omitted DisplayName arrives as Nothing because deserialization skips
			' constructors, and is replaced with String.Empty.
			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If

		End Sub

#End Region
	End Class

End Namespace
