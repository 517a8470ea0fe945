' Stands in for the outside rule-engine library (Ralrolor.RuleEngine.Common), which no registry serves:
' the rule types that composer components and service messages carry.
Imports System.Runtime.Serialization

Namespace Ralrolor.RuleEngine.Common

    <Serializable(), DataContract(), KnownType(GetType(GenericRule))>
    Public Class RuleBase
    End Class

    ''' <summary>
    ''' A rule attached to a composer component (a form's attach or suppress rule).
    ''' </summary>
    <Serializable(), DataContract()>
    Public Class GenericRule
        Inherits RuleBase

        <DataMember()> Public Property RuleId As String
        <DataMember()> Public Property Name As String
        <DataMember()> Public Property StatusId As Integer
        <DataMember()> Public Property RulesVersionWorkspaceId As Integer

        ''' <summary>
        ''' Changes of this rule against the other (older) one; ruleLabel names the rule in the
        ''' summaries, e.g. "attach rule". No other rule means this one was added.
        ''' </summary>
        Public Function Compare(other As GenericRule, ruleLabel As String) As List(Of ComponentChanges)
            Dim changes As New List(Of ComponentChanges)
            If other Is Nothing Then
                Common.AddComponentChangesToList(changes, $"The {ruleLabel} {Name} was added.", ruleLabel, Name, 0, Nothing, 0)
                Return changes
            End If
            If RuleId <> other.RuleId Then Common.AddComponentChangesToList(changes, $"The {ruleLabel} has been changed to {Name}", ruleLabel, RuleId, 1, Nothing, 0)
            If Name <> other.Name Then Common.AddComponentChangesToList(changes, $"The {ruleLabel} name has been changed to {Name}", ruleLabel & " Name", Name, 2, Nothing, 0)
            If StatusId <> other.StatusId Then Common.AddComponentChangesToList(changes, $"The {ruleLabel} status has been changed to {StatusId}", ruleLabel & " Status", StatusId, 3, Nothing, 0)
            Return changes
        End Function

    End Class

    <Serializable(), DataContract()>
    Public Class RuleForUpdate
    End Class

End Namespace

Namespace Ralrolor.RuleEngine.Common.Objects.RuleData

    <Serializable(), DataContract()>
    Public Class Rule
    End Class

    <Serializable(), DataContract()>
    Public Class XamlRule
    End Class

    ''' <summary>
    ''' One dated version of a rule; the effective date is inclusive, the expiration date exclusive.
    ''' </summary>
    <Serializable(), DataContract()>
    Public Class RuleVersion
        <DataMember()> Public Property RuleCategoryId As Integer
        <DataMember()> Public Property EffectiveDate As DateTime
        <DataMember()> Public Property ExpirationDate As DateTime
    End Class

End Namespace
