' Pairs a rule-engine Rule with a flag marking it as a system-level rule.
Imports Ralrolor.RuleEngine.Common.Objects.RuleData
Namespace Composer.Objects

    <Serializable()>
    Public Class RuleDataObjectsRuleData
        Public Property Rule As Rule
        Public Property IsSystemLevelRule As Boolean
    End Class

End Namespace
