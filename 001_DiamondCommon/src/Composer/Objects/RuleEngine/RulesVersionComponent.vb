' Holds one version entry of a rule, carrying company, state and lob ids, an effective and an
' expiration date, a name, a previous rules version id and a debugging flag. Values are kept in
' Protected fields. Most setters go through SetFieldValue2 with a change name and True, while
' LastModified uses SetFieldValue. ComponentId is tied to RulesversionId, and RulesversionKey is a
' separate field, as in RulesComponent. RulesComponent holds these entries in its RulesVersions
' collection.
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine
	<Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "RulesVersion", "", New String() {"rulesversion_key"}), DataFieldMissing(New String() {"added_date"})>
	Public Class RulesVersionComponent
		Inherits ComponentBase

#Region "Fields"
		''' <summary>
		''' Starts True and has no setter. Because EmitDefaultValue is False, True is written and
		''' False is dropped. Data contract deserialization builds the object without running field
		''' initializers, so a payload lacking AddItem yields False, not True.
		''' </summary>
		<DataField("add_item"), System.Runtime.Serialization.DataMember(Name:="AddItem", EmitDefaultValue:=False)>
		Protected m_AddItem As Boolean = True

		<DataField("company_id"), System.Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer

		''' <summary>
		''' DateTime defaults to DateTime.MinValue, so an unset EffDate or ExpDate equals MinValue
		''' and is left out of data contract output; nothing here checks that EffDate comes before
		''' ExpDate.
		''' </summary>
		<DataField("eff_date"), System.Runtime.Serialization.DataMember(Name:="EffDate", EmitDefaultValue:=False)>
		Protected m_EffDate As DateTime

		<DataField("exp_date"), System.Runtime.Serialization.DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
		Protected m_ExpDate As DateTime

		<DataField("lob_id"), System.Runtime.Serialization.DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer

		<DataField("name"), System.Runtime.Serialization.DataMember(Name:="Name", EmitDefaultValue:=False)>
		Protected m_Name As String

		<DataField("previous_rulesversion_id"), System.Runtime.Serialization.DataMember(Name:="PrevRulesversionId", EmitDefaultValue:=False)>
		Protected m_PrevRulesversionId As Integer

		<DataField("rule_debugging_enabled"), System.Runtime.Serialization.DataMember(Name:="RuleDebuggingEnabled", EmitDefaultValue:=False)>
		Protected m_RuleDebuggingEnabled As Boolean

		<DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
		Protected m_RulesId As Integer

		''' <summary>
		''' Backs both RulesversionId and ComponentId; RulesversionKey has its own field and is not
		''' the component id.
		''' </summary>
		<DataField("rulesversion_id"), System.Runtime.Serialization.DataMember(Name:="RulesversionId", EmitDefaultValue:=False)>
		Protected m_RulesversionId As Integer

		<DataField("checkin_num"), System.Runtime.Serialization.DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
		Protected m_CheckinNum As Integer

		<DataField("rulesversion_key"), System.Runtime.Serialization.DataMember(Name:="RulesversionKey", EmitDefaultValue:=False)>
		Protected m_RulesversionKey As Integer

		<DataField("state_id"), System.Runtime.Serialization.DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer

		''' <summary>
		''' Mapped to the same last_modified_date name as in RulesComponent, but typed as plain
		''' DateTime and exposed under the DataMember name LastModified rather than
		''' LastModifiedDate.
		''' </summary>
		<DataField("last_modified_date"), System.Runtime.Serialization.DataMember(Name:="LastModified", EmitDefaultValue:=False)>
		Protected m_lastModified As DateTime
#End Region

#Region "Properties"
		''' <summary>
		''' Read-only to callers; only code that can reach the Protected m_AddItem, such as a
		''' derived class, can change it.
		''' </summary>
		Public ReadOnly Property AddItem() As Boolean
			Get
				Return m_AddItem
			End Get
		End Property

		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

		Public Property EffDate() As DateTime
			Get
				Return m_EffDate
			End Get
			Set(value As DateTime)
				SetFieldValue2(Of DateTime)(m_EffDate, value, "EffDate", True)
			End Set
		End Property

		Public Property ExpDate() As DateTime
			Get
				Return m_ExpDate
			End Get
			Set(value As DateTime)
				SetFieldValue2(Of DateTime)(m_ExpDate, value, "ExpDate", True)
			End Set
		End Property

		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_LobId, value, "LobId", True)
			End Set
		End Property

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_Name, value, "Name", True)
			End Set
		End Property

		Public Property PrevRulesversionId() As Integer
			Get
				Return m_PrevRulesversionId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_PrevRulesversionId, value, "PrevRulesversionId", True)
			End Set
		End Property

		Public Property RuleDebuggingEnabled() As Boolean
			Get
				Return m_RuleDebuggingEnabled
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_RuleDebuggingEnabled, value, "RuleDebuggingEnabled", True)
			End Set
		End Property

		''' <summary>
		''' Each version carries its own RulesId, and nothing in RulesComponent sets it when a
		''' version is added to RulesVersions.
		''' </summary>
		Public Property RulesId() As Integer
			Get
				Return m_RulesId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesId, value, "RulesId", True)
			End Set
		End Property

		Public Property RulesversionId() As Integer
			Get
				Return m_RulesversionId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesversionId, value, "RulesversionId", True)
			End Set
		End Property

		Public Overrides Property ComponentId() As Integer
			Get
				Return m_RulesversionId
			End Get
			Set(value As Integer)
				' Changes RulesversionId but is reported as "ComponentId".
				SetFieldValue2(Of Integer)(m_RulesversionId, value, "ComponentId", True)
			End Set
		End Property

		Public Overrides Property CheckInNum() As Integer
			Get
				Return m_CheckinNum
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_CheckinNum, value, "CheckinNum", True)
			End Set
		End Property

		Public Property RulesversionKey() As Integer
			Get
				Return m_RulesversionKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesversionKey, value, "RulesversionKey", True)
			End Set
		End Property

		Public Property StateId() As Integer
			Get
				Return m_StateId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_StateId, value, "StateId", True)
			End Set
		End Property

		Public Property LastModified() As DateTime
			Get
				Return m_lastModified
			End Get
			Set(value As DateTime)
				' The only setter in this class that calls SetFieldValue instead of
				' SetFieldValue2, matching LastModifiedDate in RulesComponent.
				SetFieldValue(Of DateTime)(m_lastModified, value, "LastModified", True)
			End Set
		End Property
#End Region

	End Class
End Namespace
