' Holds one row linking a rule id to a rule type id, and lets the link key stand in as
' ComponentId. Getters return the Protected fields directly, and setters defer to SetFieldValue2
' with a change name and True. RulesComponent lists these rows in RuleTypes.
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine
	<Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "RulesRuleTypeLink", "", New String() {""}), DataFieldMissing(New String() {"added_date"})>
	Public Class RulesRuleTypeLinkComponent
		Inherits ComponentBase

#Region "Fields"
		<DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
		Protected m_RulesId As Integer

		''' <summary>
		''' Shared by RulesruletypelinkKey and ComponentId, so a value set through either is visible
		''' through both.
		''' </summary>
		<DataField("rulesruletypelink_key"), System.Runtime.Serialization.DataMember(Name:="RulesruletypelinkKey", EmitDefaultValue:=False)>
		Protected m_RulesruletypelinkKey As Integer

		''' <summary>
		''' Separate from RulesComponent.RuletypeId: a rule can carry one RuletypeId of its own and
		''' any number of these links, and nothing here keeps them in step.
		''' </summary>
		<DataField("ruletype_id"), System.Runtime.Serialization.DataMember(Name:="RuletypeId", EmitDefaultValue:=False)>
		Protected m_RuletypeId As Integer

		<DataField("checkin_num"), System.Runtime.Serialization.DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
		Protected m_CheckinNum As Integer
#End Region

#Region "Properties"
		Public Property RulesId() As Integer
			Get
				Return m_RulesId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesId, value, "RulesId", True)
			End Set
		End Property

		Public Property RulesruletypelinkKey() As Integer
			Get
				Return m_RulesruletypelinkKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesruletypelinkKey, value, "RulesruletypelinkKey", True)
			End Set
		End Property

		Public Property RuletypeId() As Integer
			Get
				Return m_RuletypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RuletypeId, value, "RuletypeId", True)
			End Set
		End Property

		Public Overrides Property ComponentId() As Integer
			Get
				Return m_RulesruletypelinkKey
			End Get
			Set(value As Integer)
				' Reported as "ComponentId", not "RulesruletypelinkKey", when set this way.
				SetFieldValue2(Of Integer)(m_RulesruletypelinkKey, value, "ComponentId", True)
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
#End Region

	End Class
End Namespace
