' Describes one rule: its flags, names, a byte array of rule data, and type, category and action
' type ids. It also owns six child collections: versions, rule type links, web tabs, milestone
' type links, print events and associated object type links. Scalar properties store straight into
' Protected fields, with setters routed through SetFieldValue2, or through SetFieldValue for
' LastModifiedDate and the collections, along with a change name and True. The collections are
' created empty on first read, so callers can add to them without a null check, and GetDescription
' names the rule by RuleName.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects

Namespace Composer.Objects.RuleEngine
	''' <summary>
	''' Only fields marked DataMember take part in data contract serialization, and EmitDefaultValue
	''' False on each drops values equal to their type default (False flags, 0 ids, Nothing strings)
	''' from the output.
	''' </summary>
	<Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "Rules", "", New String() {""}), DataFieldMissing(New String() {"added_date"})>
	Public Class RulesComponent
		Inherits ComponentBase

#Region "Fields"
		''' <summary>
		''' AllowOverride, RuleOverrideLevelId and OverrideAuthorityName are independent fields;
		''' setting one neither changes nor checks the others in this class.
		''' </summary>
		<DataField("allow_override"), System.Runtime.Serialization.DataMember(Name:="AllowOverride", EmitDefaultValue:=False)>
		Protected m_AllowOverride As Boolean

		<DataField("ruleoverridelevel_id"), System.Runtime.Serialization.DataMember(Name:="RuleOverrideLevelId", EmitDefaultValue:=False)>
		Protected m_RuleOverrideLevelId As Integer

		<DataField("allow_auto_exception_removal"), System.Runtime.Serialization.DataMember(Name:="AllowAutoExceptionRemoval", EmitDefaultValue:=False)>
		Protected m_AllowAutoExceptionRemoval As Boolean

		<DataField("contains_is_deleted_condition"), System.Runtime.Serialization.DataMember(Name:="ContainsIsDeletedCondition", EmitDefaultValue:=False)>
		Protected m_ContainsIsDeletedCondition As Boolean

		<DataField("contains_previous_object"), System.Runtime.Serialization.DataMember(Name:="ContainsPreviousObject", EmitDefaultValue:=False)>
		Protected m_ContainsPreviousObject As Boolean

		<DataField("contains_product_extension"), System.Runtime.Serialization.DataMember(Name:="ContainsProductExtension", EmitDefaultValue:=False)>
		Protected m_ContainsProductExtension As Boolean

		<DataField("create_execution_log"), System.Runtime.Serialization.DataMember(Name:="CreateExecutionLog", EmitDefaultValue:=False)>
		Protected m_CreateExecutionLog As Boolean

		<DataField("dco_object_fullname"), System.Runtime.Serialization.DataMember(Name:="DcoObjectFullname", EmitDefaultValue:=False)>
		Protected m_DcoObjectFullname As String

		<DataField("dco_object_name"), System.Runtime.Serialization.DataMember(Name:="DcoObjectName", EmitDefaultValue:=False)>
		Protected m_DcoObjectName As String

		<DataField("functional_dscr"), System.Runtime.Serialization.DataMember(Name:="FunctionalDscr", EmitDefaultValue:=False)>
		Protected m_FunctionalDscr As String

		<DataField("is_system_level_rule"), System.Runtime.Serialization.DataMember(Name:="IsSystemLevelRule", EmitDefaultValue:=False)>
		Protected m_IsSystemLevelRule As Boolean

		<DataField("override_authority_name"), System.Runtime.Serialization.DataMember(Name:="OverrideAuthorityName", EmitDefaultValue:=False)>
		Protected m_OverrideAuthorityName As String

		''' <summary>
		''' The RuleData getter returns this array itself, so changing its bytes alters the
		''' component without going through the setter.
		''' </summary>
		<DataField("rule_data"), System.Runtime.Serialization.DataMember(Name:="RuleData", EmitDefaultValue:=False)>
		Protected m_RuleData As Byte()

		<DataField("rule_name"), System.Runtime.Serialization.DataMember(Name:="RuleName", EmitDefaultValue:=False)>
		Protected m_RuleName As String

		''' <summary>
		''' RuleactiontypeId, RulecategoryId and RuletypeId are plain integers with no lookup or
		''' range check here; 0 is both the unset value and the value EmitDefaultValue leaves out.
		''' </summary>
		<DataField("ruleactiontype_id"), System.Runtime.Serialization.DataMember(Name:="RuleactiontypeId", EmitDefaultValue:=False)>
		Protected m_RuleactiontypeId As Integer

		<DataField("rulecategory_id"), System.Runtime.Serialization.DataMember(Name:="RulecategoryId", EmitDefaultValue:=False)>
		Protected m_RulecategoryId As Integer

		<DataField("checkin_num"), System.Runtime.Serialization.DataMember(Name:="CheckinNum", EmitDefaultValue:=False)>
		Protected m_CheckinNum As Integer

		''' <summary>
		''' Backs both RulesId and ComponentId; RulesKey is a distinct field that neither of them
		''' touches.
		''' </summary>
		<DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
		Protected m_RulesId As Integer

		<DataField("rules_key"), System.Runtime.Serialization.DataMember(Name:="RulesKey", EmitDefaultValue:=False)>
		Protected m_RulesKey As Integer

		<DataField("ruletype_id"), System.Runtime.Serialization.DataMember(Name:="RuletypeId", EmitDefaultValue:=False)>
		Protected m_RuletypeId As Integer

		''' <summary>
		''' Typed as InsDateTime, not DateTime as in RulesVersionComponent, and its setter uses
		''' SetFieldValue rather than SetFieldValue2.
		''' </summary>
		<DataField("last_modified_date"), System.Runtime.Serialization.DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
		Protected m_LastModifiedDate As InsDateTime

		<DataField("check_rulespec"), System.Runtime.Serialization.DataMember(Name:="CheckRuleSpec", EmitDefaultValue:=False)>
		Protected m_CheckRuleSpec As Boolean

		<DataField("top_datamodelobject_id"), System.Runtime.Serialization.DataMember(Name:="TopDataModelObjectId", EmitDefaultValue:=False)>
		Protected m_TopDataModelObjectId As Integer

		''' <summary>
		''' The six collection fields have no DataField or DataMember attribute, so data contract
		''' serialization skips them and they start out as Nothing; each property getter fills in an
		''' empty InsCollection on demand.
		''' </summary>
		Protected m_RulesVersions As InsCollection(Of RulesVersionComponent)

		Protected m_RuleTypes As InsCollection(Of RulesRuleTypeLinkComponent)

		Protected m_RuleWebTabs As InsCollection(Of RulesWebTabComponent)

		Protected m_CompleteMilestoneTypes As InsCollection(Of RulesCompleteMilestoneTypeLinkComponent)

		Protected m_RulesPrintEvent As InsCollection(Of RulesPrintEventComponent)

		Protected m_RulesAssociatedObjectType As InsCollection(Of RulesAssociatedObjectTypeLinkComponent)

#End Region

#Region "Properties"
		''' <summary>
		''' Every scalar setter passes the field, the incoming value, a change name equal to the
		''' property name and True to SetFieldValue2 from ComponentBase; the getter returns the
		''' field with no conversion.
		''' </summary>
		Public Property AllowOverride() As Boolean
			Get
				Return m_AllowOverride
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_AllowOverride, value, "AllowOverride", True)
			End Set
		End Property

		Public Property RuleOverrideLevelId() As Integer
			Get
				Return m_RuleOverrideLevelId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RuleOverrideLevelId, value, "RuleOverrideLevelId", True)
			End Set
		End Property

		Public Property AllowAutoExceptionRemoval() As Boolean
			Get
				Return m_AllowAutoExceptionRemoval
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_AllowAutoExceptionRemoval, value, "AllowAutoExceptionRemoval", True)
			End Set
		End Property

		Public Property ContainsIsDeletedCondition() As Boolean
			Get
				Return m_ContainsIsDeletedCondition
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_ContainsIsDeletedCondition, value, "ContainsIsDeletedCondition", True)
			End Set
		End Property

		Public Property ContainsPreviousObject() As Boolean
			Get
				Return m_ContainsPreviousObject
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_ContainsPreviousObject, value, "ContainsPreviousObject", True)
			End Set
		End Property

		Public Property ContainsProductExtension() As Boolean
			Get
				Return m_ContainsProductExtension
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_ContainsProductExtension, value, "ContainsProductExtension", True)
			End Set
		End Property

		Public Property CreateExecutionLog() As Boolean
			Get
				Return m_CreateExecutionLog
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_CreateExecutionLog, value, "CreateExecutionLog", True)
			End Set
		End Property

		''' <summary>
		''' String fields start as Nothing, so DcoObjectFullname, DcoObjectName, FunctionalDscr,
		''' OverrideAuthorityName and RuleName return Nothing until set or loaded.
		''' </summary>
		Public Property DcoObjectFullname() As String
			Get
				Return m_DcoObjectFullname
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_DcoObjectFullname, value, "DcoObjectFullname", True)
			End Set
		End Property

		Public Property DcoObjectName() As String
			Get
				Return m_DcoObjectName
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_DcoObjectName, value, "DcoObjectName", True)
			End Set
		End Property

		Public Property FunctionalDscr() As String
			Get
				Return m_FunctionalDscr
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_FunctionalDscr, value, "FunctionalDscr", True)
			End Set
		End Property

		Public Property IsSystemLevelRule() As Boolean
			Get
				Return m_IsSystemLevelRule
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_IsSystemLevelRule, value, "IsSystemLevelRule", True)
			End Set
		End Property

		Public Property OverrideAuthorityName() As String
			Get
				Return m_OverrideAuthorityName
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_OverrideAuthorityName, value, "OverrideAuthorityName", True)
			End Set
		End Property

		Public Property RuleData() As Byte()
			Get
				Return m_RuleData
			End Get
			Set(value As Byte())
				SetFieldValue2(Of Byte())(m_RuleData, value, "RuleData", True)
			End Set
		End Property

		Public Property RuleName() As String
			Get
				Return m_RuleName
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_RuleName, value, "RuleName", True)
			End Set
		End Property

		Public Property RuleactiontypeId() As Integer
			Get
				Return m_RuleactiontypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RuleactiontypeId, value, "RuleactiontypeId", True)
			End Set
		End Property

		Public Property RulecategoryId() As Integer
			Get
				Return m_RulecategoryId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulecategoryId, value, "RulecategoryId", True)
			End Set
		End Property

		''' <summary>
		''' Aliases RulesId: reading ComponentId returns m_RulesId, and setting it changes RulesId
		''' too, but reports the change under the name "ComponentId".
		''' </summary>
		Public Overrides Property ComponentId() As Integer
			Get
				Return m_RulesId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesId, value, "ComponentId", True)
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

		''' <summary>
		''' Same field as ComponentId; the two properties differ only in the change name passed to
		''' SetFieldValue2.
		''' </summary>
		Public Property RulesId() As Integer
			Get
				Return m_RulesId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesId, value, "RulesId", True)
			End Set
		End Property

		''' <summary>
		''' RulesKey has its own field and change name; unlike the link classes, where the key field
		''' is the ComponentId, here the key is not the component's identity.
		''' </summary>
		Public Property RulesKey() As Integer
			Get
				Return m_RulesKey
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_RulesKey, value, "RulesKey", True)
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

		Public Property LastModifiedDate() As InsDateTime
			Get
				Return m_LastModifiedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_LastModifiedDate, value, "LastModifiedDate", True)
			End Set
		End Property

		''' <summary>
		''' Lazy getter: a read while the field is Nothing creates and stores an empty collection,
		''' so later reads return the same instance and items added through the first read are kept.
		''' </summary>
		Public Property RulesVersions() As InsCollection(Of RulesVersionComponent)
			Get
				If (m_RulesVersions Is Nothing) Then
					m_RulesVersions = New InsCollection(Of RulesVersionComponent)()
				End If
				Return m_RulesVersions
			End Get
			Set(value As InsCollection(Of RulesVersionComponent))
				' If the field ends up Nothing after a set, the next read of RulesVersions builds
				' a new empty collection in its place.
				SetFieldValue(Of InsCollection(Of RulesVersionComponent))(m_RulesVersions, value, "RulesVersions", True)
			End Set
		End Property

		''' <summary>
		''' Same lazy pattern as RulesVersions, holding RulesRuleTypeLinkComponent rows; the rule's
		''' own RuletypeId property is a separate single value kept apart from this list.
		''' </summary>
		Public Property RuleTypes() As InsCollection(Of RulesRuleTypeLinkComponent)
			Get
				If (m_RuleTypes Is Nothing) Then
					m_RuleTypes = New InsCollection(Of RulesRuleTypeLinkComponent)()
				End If
				Return m_RuleTypes
			End Get
			Set(value As InsCollection(Of RulesRuleTypeLinkComponent))
				SetFieldValue(Of InsCollection(Of RulesRuleTypeLinkComponent))(m_RuleTypes, value, "RuleTypes", True)
			End Set
		End Property

		''' <summary>
		''' Because the getter assigns the field, even a read-only pass over a loaded rule leaves
		''' each collection it touched as a non-Nothing empty instance.
		''' </summary>
		Public Property RuleWebTabs() As InsCollection(Of RulesWebTabComponent)
			Get
				If m_RuleWebTabs Is Nothing Then
					m_RuleWebTabs = New InsCollection(Of RulesWebTabComponent)()
				End If
				Return m_RuleWebTabs
			End Get
			Set(value As InsCollection(Of RulesWebTabComponent))
				SetFieldValue(Of InsCollection(Of RulesWebTabComponent))(m_RuleWebTabs, value, "RuleWebTabs", True)
			End Set
		End Property

		Public Property CompleteMilestoneTypes() As InsCollection(Of RulesCompleteMilestoneTypeLinkComponent)
			Get
				If m_CompleteMilestoneTypes Is Nothing Then
					m_CompleteMilestoneTypes = New InsCollection(Of RulesCompleteMilestoneTypeLinkComponent)
				End If
				Return m_CompleteMilestoneTypes
			End Get
			Set(value As InsCollection(Of RulesCompleteMilestoneTypeLinkComponent))
				SetFieldValue(Of InsCollection(Of RulesCompleteMilestoneTypeLinkComponent))(m_CompleteMilestoneTypes, value, "CompleteMilestoneTypes", True)
			End Set
		End Property

		''' <summary>
		''' Singular name, but like the others this is a collection of RulesPrintEventComponent
		''' rows, created empty on first read.
		''' </summary>
		Public Property RulesPrintEvent() As InsCollection(Of RulesPrintEventComponent)
			Get
				If (m_RulesPrintEvent Is Nothing) Then
					m_RulesPrintEvent = New InsCollection(Of RulesPrintEventComponent)()
				End If
				Return m_RulesPrintEvent
			End Get
			Set(value As InsCollection(Of RulesPrintEventComponent))
				SetFieldValue(Of InsCollection(Of RulesPrintEventComponent))(m_RulesPrintEvent, value, "RulesPrintEvent", True)
			End Set
		End Property

		''' <summary>
		''' Each child carries its own RulesId, and this class does not set it when children are
		''' added, so the caller must fill it in.
		''' </summary>
		Public Property RulesAssociatedObjectType() As InsCollection(Of RulesAssociatedObjectTypeLinkComponent)
			Get
				If (m_RulesAssociatedObjectType Is Nothing) Then
					m_RulesAssociatedObjectType = New InsCollection(Of RulesAssociatedObjectTypeLinkComponent)()
				End If
				Return m_RulesAssociatedObjectType
			End Get
			Set(value As InsCollection(Of RulesAssociatedObjectTypeLinkComponent))
				SetFieldValue(Of InsCollection(Of RulesAssociatedObjectTypeLinkComponent))(m_RulesAssociatedObjectType, value, "RulesAssociatedObjectType", True)
			End Set
		End Property

		Public Property CheckRuleSpec() As Boolean
			Get
				Return m_CheckRuleSpec
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_CheckRuleSpec, value, "CheckRuleSpec", True)
			End Set
		End Property

		Public Property TopDataModelObjectId() As Integer
			Get
				Return m_TopDataModelObjectId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TopDataModelObjectId, value, "TopDataModelObjectId", True)
			End Set
		End Property
#End Region

#Region "Functions"
		Public Overrides Function GetDescription() As String
			' A rule whose name was never set describes itself as Nothing.
			Return RuleName
		End Function
#End Region

	End Class
End Namespace
