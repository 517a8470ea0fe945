' Holds one row that links a rule id to an associated object type id. Each property returns its
' Protected field as is, and each setter hands SetFieldValue2 from ComponentBase the backing
' field, the new value, a change name and True. ComponentId and RulesAssociatedObjectTypeLinkKey
' read and write the same field, so setting one changes what the other returns. RulesComponent
' keeps these rows in its RulesAssociatedObjectType collection.
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine
	<Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "RulesAssociatedObjectTypeLink", "", New String() {"rules_id", "associatedobjecttype_id"}), DataFieldMissing(New String() {"added_date"})>
	Public Class RulesAssociatedObjectTypeLinkComponent
		Inherits ComponentBase

#Region "Fields"
		''' <summary>
		''' EmitDefaultValue False leaves a member out of data contract output while it holds its
		''' type default, so an AssociatedobjecttypeId of 0 is not written and reads back as 0.
		''' </summary>
		<DataField("associatedobjecttype_id"), System.Runtime.Serialization.DataMember(Name:="AssociatedobjecttypeId", EmitDefaultValue:=False)>
		Protected m_AssociatedobjecttypeId As Integer

		<DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
		Protected m_RulesId As Integer

		<DataField("rulesassociatedobjecttypelink_key"), System.Runtime.Serialization.DataMember(Name:="RulesAssociatedObjectTypeLinkKey", EmitDefaultValue:=False)>
		Protected m_RulesAssociatedObjectTypeLinkKey As Integer

		<DataField("checkin_num"), System.Runtime.Serialization.DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
		Protected m_CheckinNum As Integer
#End Region

#Region "Properties"
		Public Property AssociatedobjecttypeId() As Integer
			Get
				Return m_AssociatedobjecttypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_AssociatedobjecttypeId, value, "AssociatedobjecttypeId", True)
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

		Public Property RulesAssociatedObjectTypeLinkKey() As Integer
			Get
				Return m_RulesAssociatedObjectTypeLinkKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesAssociatedObjectTypeLinkKey, value, "RulesAssociatedObjectTypeLinkKey", True)
			End Set
		End Property

		Public Overrides Property ComponentId() As Integer
			Get
				Return m_RulesAssociatedObjectTypeLinkKey
			End Get
			Set(value As Integer)
				' Passes "ComponentId" rather than "RulesAssociatedObjectTypeLinkKey" as the
				' change name, so the same field change is reported under whichever property was
				' used to make it.
				SetFieldValue2(Of Integer)(m_RulesAssociatedObjectTypeLinkKey, value, "ComponentId", True)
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
