' Carries a XamlRule together with integer CompanyId, StateId and LobId values as one serializable
' object.
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace Composer.Objects
    <Serializable()>
    Public Class RuleDataXamlRuleData
        Public Property Rule As XamlRule
        Public Property CompanyId As Integer
        Public Property StateId As Integer
        Public Property LobId As Integer
    End Class
End Namespace
