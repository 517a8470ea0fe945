' Holds one row tying a rule id to a print event id, with a sequence number and a separate key
' that doubles as ComponentId. Each property stores into its Protected field through
' SetFieldValue2 with a change name and True. RulesComponent gathers these rows in its
' RulesPrintEvent collection.
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine
	''' <summary>
	''' Among these rule classes, this DataTable array is the only one with three entries: rules_id,
	''' printevent_id and rulesprintevent_num.
	''' </summary>
	<Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "RulesPrintEvent", "", New String() {"rules_id", "printevent_id", "rulesprintevent_num"}), DataFieldMissing(New String() {"added_date"})>
	Public Class RulesPrintEventComponent
		Inherits ComponentBase

#Region "Fields"
		<DataField("printevent_id"), System.Runtime.Serialization.DataMember(Name:="PrinteventId", EmitDefaultValue:=False)>
		Protected m_PrinteventId As Integer

		<DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
		Protected m_RulesId As Integer

		''' <summary>
		''' An ordinary integer with no ordering or uniqueness check in this class; a value of 0
		''' counts as a default for EmitDefaultValue and is not written.
		''' </summary>
		<DataField("rulesprintevent_num"), System.Runtime.Serialization.DataMember(Name:="RulesprinteventNum", EmitDefaultValue:=False)>
		Protected m_RulesprinteventNum As Integer

		<DataField("rulesprintevent_key"), System.Runtime.Serialization.DataMember(Name:="RulesprinteventKey", EmitDefaultValue:=False)>
		Protected m_RulesprinteventKey As Integer

		<DataField("checkin_num"), System.Runtime.Serialization.DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
		Protected m_CheckinNum As Integer
#End Region

#Region "Properties"
		Public Property PrinteventId() As Integer
			Get
				Return m_PrinteventId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_PrinteventId, value, "PrinteventId", True)
			End Set
		End Property

		Public Property RulesId() As Integer
			Get
				Return m_RulesId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesId, value, "RulesId", True)
			End Set
		End Property

		Public Property RulesprinteventNum() As Integer
			Get
				Return m_RulesprinteventNum
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesprinteventNum, value, "RulesprinteventNum", True)
			End Set
		End Property

		Public Property RulesprinteventKey() As Integer
			Get
				Return m_RulesprinteventKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesprinteventKey, value, "RulesprinteventKey", True)
			End Set
		End Property

		''' <summary>
		''' Reads and writes m_RulesprinteventKey, so ComponentId and RulesprinteventKey always
		''' agree; only the change name differs.
		''' </summary>
		Public Overrides Property ComponentId() As Integer
			Get
				Return m_RulesprinteventKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesprinteventKey, value, "ComponentId", True)
			End Set
		End Property

		''' <summary>
		''' Overrides the ComponentBase member, passing "CheckinNum" as the change name.
		''' </summary>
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
