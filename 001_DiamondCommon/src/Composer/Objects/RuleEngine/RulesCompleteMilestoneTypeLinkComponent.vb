' Holds one row linking a rule id to a milestone type id, with a separate link key that also
' serves as ComponentId. Every setter goes through SetFieldValue2 with the backing field, the new
' value, a change name and True, and every getter returns the field unchanged. RulesComponent
' keeps these rows in its CompleteMilestoneTypes collection.
Imports Diamond.Common.Attributes

Namespace Composer.Objects.RuleEngine
    ''' <summary>
    ''' Unlike the other rule link classes beside it, this one has no DataFieldMissing attribute
    ''' listing added_date, and its DataTable array holds a single empty string; keep this in mind
    ''' when copying attributes between these classes.
    ''' </summary>
    <Serializable(), CLSCompliant(True), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0"), DataTable("Connection_Diamond", "RulesCompleteMilestoneTypeLink", "", New String() {""})>
    Public Class RulesCompleteMilestoneTypeLinkComponent
        Inherits ComponentBase

#Region "Fields"
        <DataField("rules_id"), System.Runtime.Serialization.DataMember(Name:="RulesId", EmitDefaultValue:=False)>
        Protected m_RulesId As Integer

        ''' <summary>
        ''' Backs both RulesCompleteMilestoneTypeLinkKey and ComponentId, so writing either property
        ''' changes what the other returns.
        ''' </summary>
        <DataField("rulescompletemilestonetypelink_key"), System.Runtime.Serialization.DataMember(Name:="RulesCompleteMilestoneTypeLinkKey", EmitDefaultValue:=False)>
        Protected m_RulesCompleteMilestoneTypeLinkKey As Integer

        <DataField("milestonetype_id"), System.Runtime.Serialization.DataMember(Name:="MilestoneTypeId", EmitDefaultValue:=False)>
        Protected m_MilestoneTypeId As Integer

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

        Public Property RulesCompleteMilestoneTypeLinkKey() As Integer
            Get
                Return m_RulesCompleteMilestoneTypeLinkKey
            End Get
            Set(value As Integer)
                SetFieldValue2(Of Integer)(m_RulesCompleteMilestoneTypeLinkKey, value, "RulesCompleteMilestoneTypeLinkKey", True)
            End Set
        End Property

        Public Property MilestoneTypeId() As Integer
            Get
                Return m_MilestoneTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(Of Integer)(m_MilestoneTypeId, value, "MilestoneTypeId", True)
            End Set
        End Property

        Public Overrides Property ComponentId() As Integer
            Get
                Return m_RulesCompleteMilestoneTypeLinkKey
            End Get
            Set(value As Integer)
                SetFieldValue2(Of Integer)(m_RulesCompleteMilestoneTypeLinkKey, value, "ComponentId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overrides the ComponentBase member; the change name passed is "CheckinNum", matching the
        ''' DataMember name rather than the property's own casing.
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
