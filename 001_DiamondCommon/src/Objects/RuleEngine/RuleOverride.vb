' Represents a decision to override a rule: who approved it, the date window it covers, whether it
' is ignored or locked, the original log values it came from, and the messages and risk keys it
' applies to. The shared Create factory turns a RuleLog and a RuleVersion into a
' PolicyRuleOverride. The factory sets the policy fields and term dates first. The private Create
' then copies the log data, falls back to the rule version's dates, and marks ignores for the
' whole override or for single risk keys. HasRiskKeys and IsEnabled read the finished object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Ralrolor.RuleEngine.Common
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace Objects.RuleEngine

    ''' <summary>
    ''' KnownType registers RuleOverrideMessage with the data contract serializer so the Messages
    ''' list can be written and read back.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(RuleOverrideMessage)), DataFieldMissing("added_date")>
    Public MustInherit Class RuleOverride
        Inherits RuleObjectBase

#Region "Protected Property Variables"

        <DataMember(EmitDefaultValue:=False, Name:="ApprovedUserId"), DataField("approved_users_id")>
        Protected m_ApprovedUserId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="ApprovedUserName"), DataField("approved_user_name", True)>
        Protected m_ApprovedUserName As String

        <DataMember(EmitDefaultValue:=False, Name:="EffectiveDate"), DataField("effective_date")>
        Protected m_EffectiveDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="ExpirationDate"), DataField("expiration_date")>
        Protected m_ExpirationDate As DateTime

        <DataMember(EmitDefaultValue:=False, Name:="ExpirationUserId"), DataField("expiration_users_id")>
        Protected m_ExpirationUserId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="ExpirationUserName"), DataField("expiration_user_name", True)>
        Protected m_ExpirationUserName As String

        <DataMember(EmitDefaultValue:=False, Name:="Ignore"), DataField("ignore")>
        Protected m_Ignore As Boolean

        ''' <summary>
        ''' IsLocked has no public setter, so callers can only read it; its value changes only
        ''' through this protected field.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="IsLocked"), DataField("is_locked", True)>
        Protected m_IsLocked As Boolean

        <DataMember(EmitDefaultValue:=False, Name:="Messages")>
        Protected m_Messages As List(Of RuleOverrideMessage)

        <DataMember(EmitDefaultValue:=False, Name:="OriginalErrorLogId"), DataField("original_errorlog_id")>
        Protected m_OriginalErrorLogId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="OriginalRuleActionTypeId"), DataField("original_ruleactiontype_id")>
        Protected m_OriginalRuleActionTypeId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="OriginalUserId"), DataField("original_users_id")>
        Protected m_OriginalUserId As Int32

        <DataMember(EmitDefaultValue:=False, Name:="OriginalUserName"), DataField("original_user_name", True)>
        Protected m_OriginalUserName As String

        <DataMember(EmitDefaultValue:=False, Name:="Reason"), DataField("reason")>
        Protected m_Reason As String

        ''' <summary>
        ''' RuleData is stored and serialized as raw bytes. Nothing in this class reads or builds
        ''' it, and Create leaves it Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="RuleData"), DataField("rule_data")>
        Protected m_RuleData As Byte()

        <DataMember(EmitDefaultValue:=False, Name:="RuleOverrideId"), DataField("rulesoverride_id")>
        Protected m_RuleOverrideId As Int32

#End Region

#Region "Public Properties"

        Public Property ApprovedUserId As Int32
            Get
                Return m_ApprovedUserId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ApprovedUserId, Value, "ApprovedUserId", True)
            End Set
        End Property

        Public Property ApprovedUserName As String
            Get
                Return m_ApprovedUserName
            End Get
            Set(Value As String)
                SetFieldValue(m_ApprovedUserName, Value, "ApprovedUserName", True)
            End Set
        End Property

        Public Property EffectiveDate As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(Value As DateTime)
                SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate As DateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(Value As DateTime)
                SetFieldValue(m_ExpirationDate, Value, "ExpirationDate", True)
            End Set
        End Property

        Public Property ExpirationUserId As Int32
            Get
                Return m_ExpirationUserId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ExpirationUserId, Value, "ExpirationUserId", True)
            End Set
        End Property

        Public Property ExpirationUserName As String
            Get
                Return m_ExpirationUserName
            End Get
            Set(Value As String)
                SetFieldValue(m_ExpirationUserName, Value, "ExpirationUserName", True)
            End Set
        End Property

        ''' <summary>
        ''' Scans Messages front to back and stops at the first message whose HasRiskKeys is True. A
        ''' Nothing or empty list skips the loop and returns False. With three messages where only
        ''' the second has keys, the loop checks two and returns True.
        ''' </summary>
        Public ReadOnly Property HasRiskKeys As Boolean
            Get
                Dim has As Boolean
                Dim i As Int32
                If Messages IsNot Nothing AndAlso Messages.Count > 0 Then
                    While i < Messages.Count AndAlso Not has
                        If Messages(i).HasRiskKeys Then has = True
                        i += 1
                    End While
                End If
                Return has
            End Get
        End Property
        Public ReadOnly Property HasSpecificRiskKeys As Boolean
            Get
                If HasRiskKeys Then

                End If
                Return False
            End Get
        End Property

        Public Property Ignore As Boolean
            Get
                Return m_Ignore
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_Ignore, Value, "Ignore", True)
            End Set
        End Property

        ''' <summary>
        ''' Because this is a default property, override(startDate) reads it. The window is
        ''' half-open: a start equal to EffectiveDate counts as enabled, but one equal to
        ''' ExpirationDate does not. Two overrides that meet at a shared boundary date therefore
        ''' never both apply on that date.
        ''' </summary>
        Default Public ReadOnly Property IsEnabled(startDate As DateTime) As Boolean
            Get
                Return Me.EffectiveDate <= startDate AndAlso Me.ExpirationDate > startDate
            End Get
        End Property

        Public ReadOnly Property IsLocked As Boolean
            Get
                Return m_IsLocked
            End Get
        End Property

        Public Property Messages As List(Of RuleOverrideMessage)
            Get
                Return m_Messages
            End Get
            Set(Value As List(Of RuleOverrideMessage))
                SetFieldValue(m_Messages, Value, "Messages", True)
            End Set
        End Property

        Public Property OriginalErrorLogId As Int32
            Get
                Return m_OriginalErrorLogId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_OriginalErrorLogId, Value, "OriginalErrorLogId", True)
            End Set
        End Property

        Public Property OriginalRuleActionTypeId As Int32
            Get
                Return m_OriginalRuleActionTypeId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_OriginalRuleActionTypeId, Value, "OriginalRuleActionTypeId", True)
            End Set
        End Property

        Public Property OriginalUserId As Int32
            Get
                Return m_OriginalUserId
            End Get
            Set(Value As Int32)
                SetFieldValue(m_OriginalUserId, Value, "OriginalUserId", True)
            End Set
        End Property

        Public Property OriginalUserName As String
            Get
                Return m_OriginalUserName
            End Get
            Set(Value As String)
                SetFieldValue(m_OriginalUserName, Value, "OriginalUserName", True)
            End Set
        End Property

        Public Property Reason As String
            Get
                Return m_Reason
            End Get
            Set(Value As String)
                SetFieldValue(m_Reason, Value, "Reason", True)
            End Set
        End Property

        Public Property RuleData As Byte()
            Get
                Return m_RuleData
            End Get
            Set(Value As Byte())
                SetFieldValue(m_RuleData, Value, "RuleData", True)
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

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Returns Nothing unless RuleCategoryId is 1, 3, 4 or 5 and logEntry is a PolicyRuleLog;
        ''' any other category or log type builds no override. The initializer seeds EffectiveDate
        ''' and ExpirationDate from the log's term dates before the private Create runs. The rule
        ''' version's dates are therefore used only when a term date fails IsValid.
        ''' </summary>
        Public Shared Function Create(logEntry As RuleLog, ruleVersion As RuleVersion, approvedUserId As Int32,
                                      packagePartNum As Int32, ruleLogMessageRiskKeyNum As Int32) As RuleOverride
            Dim overrideEntry As RuleOverride = Nothing
            Select Case ruleVersion.RuleCategoryId
                Case 1, 3 To 5
                    If TypeOf logEntry Is PolicyRuleLog Then
                        Dim policyLogEntry As PolicyRuleLog = TryCast(logEntry, PolicyRuleLog)
                        Dim policyOverrideEntry As New PolicyRuleOverride() With {.ImageNumber = policyLogEntry.ImageNumber,
                                                                                  .PolicyId = policyLogEntry.PolicyId,
                                                                                  .EffectiveDate = policyLogEntry.TermEffectiveDate,
                                                                                  .ExpirationDate = policyLogEntry.TermExpirationDate}
                        Create(logEntry, policyOverrideEntry, ruleVersion, approvedUserId, packagePartNum,
                               ruleLogMessageRiskKeyNum)
                        overrideEntry = policyOverrideEntry
                    End If

            End Select
            Return overrideEntry
        End Function
        ''' <summary>
        ''' Fills a newly built override from the log entry. Ignore is only ever set to True here,
        ''' so the override stays not ignored unless AllowOverride is True or the level is 1. The
        ''' Original fields keep the log's error log, action type and user on the override.
        ''' </summary>
        Private Shared Sub Create(logEntry As RuleLog, overrideEntry As RuleOverride, ruleVersion As RuleVersion, approvedUserId As Int32,
                                  packagePartNum As Int32, ruleLogMessageRiskKeyNum As Int32)
            overrideEntry.ApprovedUserId = approvedUserId
            If logEntry.AllowOverride OrElse logEntry.RuleOverrideLevelId = 1 Then overrideEntry.Ignore = True
            overrideEntry.OriginalErrorLogId = logEntry.ErrorLogId
            overrideEntry.OriginalRuleActionTypeId = logEntry.RuleActionTypeId
            overrideEntry.OriginalUserId = logEntry.UserId
            overrideEntry.OriginalUserName = logEntry.UserName
            overrideEntry.RuleId = logEntry.RuleId

            ' These fallbacks run after the caller has set the term dates, so they replace only
            ' the dates that IsValid rejects.
            If Not overrideEntry.EffectiveDate.IsValid Then overrideEntry.EffectiveDate = ruleVersion.EffectiveDate
            If Not overrideEntry.ExpirationDate.IsValid Then overrideEntry.ExpirationDate = ruleVersion.ExpirationDate
            ' Each log message becomes one override message with the same text. SafeCount bounds
            ' both loops, so a log with zero messages or zero keys runs no iterations for them.
            For i As Int32 = 0 To logEntry.Messages.SafeCount - 1
                Dim logEntryMsg As RuleLogMessage = logEntry.Messages(i)
                Dim overrideEntryMsg As New RuleOverrideMessage() With {.Message = logEntryMsg.Message}
                For riskKeyCtr As Int32 = 0 To logEntryMsg.RiskKeys.SafeCount - 1
                    Dim logEntryRiskKey As RuleLogMessageRiskKey = logEntryMsg.RiskKeys(riskKeyCtr)
                    ' Every copied risk key starts with IsIncluded set to True and Ignore left
                    ' False; only the match below changes Ignore.
                    Dim overrideEntryRiskKey As New RuleOverrideMessageRiskKey() With {.IsIncluded = True,
                                                                                       .RuleId = logEntryRiskKey.RuleId,
                                                                                       .TypeName = logEntryRiskKey.TypeName,
                                                                                       .UnitNumber = logEntryRiskKey.UnitNumber,
                                                                                       .UnitDisplayNumber = logEntryRiskKey.UnitDisplayNumber,
                                                                                       .PackagePartNum = logEntryRiskKey.PackagePartNum}
                    ' Level 3 matches on risk key number and level 2 on package part; the other
                    ' argument is not consulted for that level. At level 2 with packagePartNum 4,
                    ' keys whose parts are 4, 7 and 4 have the first and third ignored. At level 3
                    ' with ruleLogMessageRiskKeyNum 2, only the key numbered 2 is ignored.
                    If (logEntry.RuleOverrideLevelId = 3 AndAlso logEntryRiskKey.RuleLogMessageRiskKeyNumber = ruleLogMessageRiskKeyNum) OrElse
                       (logEntry.RuleOverrideLevelId = 2 AndAlso logEntryRiskKey.PackagePartNum = packagePartNum) Then
                        overrideEntryRiskKey.Ignore = True
                        ' Only a level 3 match copies the log key's message onto the override key;
                        ' level 2 matches leave it unset.
                        If logEntry.RuleOverrideLevelId = 3 Then overrideEntryRiskKey.Message = logEntryRiskKey.Message
                    End If
                    ' Keys and messages are appended through SafeAdd in log order, so override
                    ' message i lines up with log message i.
                    overrideEntryMsg.RiskKeys.SafeAdd(overrideEntryRiskKey)
                Next
                overrideEntry.Messages.SafeAdd(overrideEntryMsg)
            Next
        End Sub

        Public Overrides Function ToString() As String
            ' RuleOverrideId is padded to four digits: 7 prints as 0007, while 12345 stays 12345.
            ' HasRiskKeys walks Messages again on every call.
            Return $"{MyBase.ToString()} RuleOverrideId: {RuleOverrideId.ToString("0000")} HasRiskKeys: {HasRiskKeys.ToString()} " &
                   $"IsLocked: {IsLocked.ToString()}"
        End Function

#End Region

    End Class

End Namespace
