' Defines the message pair for loading a rule for comparison. The request selects it by customer,
' company, state, line of business, target version, disposition and revision, and can also carry a
' GenericRule, a system-level flag and a list of ComponentCanMergeToVersion entries. The response
' returns a RuleBase and the same kind of merge list.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Composer.Objects
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadRulesForCompare
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property CustomerId As Int16

        <DataMember(EmitDefaultValue:=False)>
        Public Property CompanyId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property StateId As Integer

        <DataMember(EmitDefaultValue:=False)>
        Public Property LobId As Integer

        ''' <summary>
        ''' A value of -1 is not the CLR default, so it is always written, while a 0 is left out.
        ''' Initializers do not run on deserialization, so a message that lacks this member gives 0
        ''' on the receiving side, not -1; the same holds for DispositionId and RevisionNum.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property TargetProductTypeVersionId As Integer = -1

        <DataMember(EmitDefaultValue:=False)>
        Public Property DispositionId As Short = -1

        <DataMember(EmitDefaultValue:=False)>
        Public Property RevisionNum As Integer = -1

        <DataMember(EmitDefaultValue:=False)>
        Public Property Rule As GenericRule

        ''' <summary>
        ''' Starts as Nothing and is left out unless a list is assigned.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CanMergeToVersion As List(Of Global.Diamond.Common.Composer.Objects.ComponentCanMergeToVersion) = Nothing

        <DataMember(EmitDefaultValue:=False)>
        Public Property IsSystemLevelRule As Boolean
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property RuleBase As RuleBase
        ''' <summary>
        ''' Nothing unless the service fills it; an empty list is still sent, because only Nothing
        ''' is the omitted default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property CanMergeToVersion As List(Of Global.Diamond.Common.Composer.Objects.ComponentCanMergeToVersion) = Nothing

    End Class

    ''' <summary>
    ''' The wrapper names are RuleEngineLoadRuleBase, not the namespace name, so the outer message
    ''' elements carry that name on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="RuleEngineLoadRuleBase.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="RuleEngineLoadRuleBase.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
