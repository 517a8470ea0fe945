' Records the outcome of one rule evaluation: the action taken, the error log and user it belongs
' to, whether and at which level it may be overridden, and the messages it produced. The class is
' abstract, and PolicyRuleLog supplies the policy context. RuleOverride.Create reads AllowOverride
' and RuleOverrideLevelId to decide what gets ignored. It copies ErrorLogId, RuleActionTypeId,
' UserId and UserName into the override's Original fields. It then walks Messages, and each
' message's RiskKeys, to build the override messages.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common

Namespace Objects.RuleEngine

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class RuleLog
        Inherits RuleObjectBase

#Region "Protected Property Variables"

        ''' <summary>
        ''' Unlike most fields here, this one has a DataMember but no DataField attribute. When it
        ''' is True, RuleOverride.Create marks the whole resulting override as ignored.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AllowOverride")>
        Protected m_AllowOverride As Boolean

        ''' <summary>
        ''' Create acts on three values. Level 1 ignores the whole override. Level 2 ignores the
        ''' risk keys whose PackagePartNum equals the caller's part number. Level 3 ignores the one
        ''' risk key whose number matches and copies that key's message. Any other value ignores
        ''' nothing unless AllowOverride is True.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideLevelId"), DataField("ruleoverridelevel_id")>
        Protected m_RuleOverrideLevelId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="ErrorLogId"), DataField("errorlog_id")>
        Protected m_ErrorLogId As Int32

        ''' <summary>
        ''' This list has no DataField attribute either. RuleOverride.Create loops over it up to
        ''' SafeCount and turns each message and its RiskKeys into an override message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Messages")>
        Protected m_Messages As List(Of RuleLogMessage)

        <DataMember(EmitDefaultValue:=False, Name:="RuleActionTypeId"), DataField("ruleactiontype_id")>
        Protected m_RuleActionTypeId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="RuleLogId"), DataField("ruleslog_id")>
        Protected m_RuleLogId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideId"), DataField("rulesoverride_id")>
        Protected m_RuleOverrideId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="UserId"), DataField("users_id")>
        Protected m_UserId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="UserName"), DataField("user_name")>
        Protected m_UserName As String

#End Region

#Region "Public Properties"

        Public Property AllowOverride As Boolean
            Get
                Return m_AllowOverride
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_AllowOverride, Value, "AllowOverride", True)
            End Set
        End Property
        Public Property RuleOverrideLevelId As Int32
            Get
                Return m_RuleOverrideLevelId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleOverrideLevelId, Value, "RuleOverrideLevelId", True)
            End Set
        End Property

        Public Property ErrorLogId As Int32
            Get
                Return m_ErrorLogId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ErrorLogId, Value, "ErrorLogId", True)
            End Set
        End Property

        Public Property Messages As List(Of RuleLogMessage)
            Get
                Return m_Messages
            End Get
            Set(Value As List(Of RuleLogMessage))
                SetFieldValue(m_Messages, Value, "Messages", True)
            End Set
        End Property

        Public Property RuleActionTypeId As Int32
            Get
                Return m_RuleActionTypeId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleActionTypeId, Value, "RuleActionTypeId", True)
            End Set
        End Property

        Public Property RuleLogId As Int32
            Get
                Return m_RuleLogId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleLogId, Value, "RuleLogId", True)
            End Set
        End Property

        Public Property RuleOverrideId As Int32
            Get
                Return m_RuleOverrideId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_RuleOverrideId, Value, "RuleOverrideId", True)
            End Set
        End Property

        Public Property UserId As Int32
            Get
                Return m_UserId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_UserId, Value, "UserId", True)
            End Set
        End Property

        Public Property UserName As String
            Get
                Return m_UserName
            End Get
            Set(Value As String)
                SetFieldValue(m_UserName, Value, "UserName", True)
            End Set
        End Property

#End Region

#Region "Public Methods"

        Public Overrides Function ToString() As String
            ' Reports only whether any messages exist, not their text. A log with an empty
            ' Messages list ends in "Has Messages: False".
            Return $"{MyBase.ToString()} RuleActionTypeId: {RuleActionTypeId.ToString()} RuleOverrideId: {RuleOverrideId.ToString()} " &
                   $"Has Messages: {(Messages.SafeCount() > 0).ToString()}"
        End Function

#End Region

    End Class
End Namespace
