' Returns a rule base from the rule engine library and a list of ComponentCanMergeToVersion items.
' Neither member is created on demand.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common

Namespace DiamondComposerService.RuleEngineLoadRuleBase
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="RuleBase", EmitDefaultValue:=False)> Private m_RuleBase As RuleBase
        ''' <summary>
        ''' The explicit = Nothing matches the field's default and runs only at construction. A
        ''' received message without this member also leaves Nothing, so callers must check
        ''' CanMergeToVersion before iterating it.
        ''' </summary>
        <DataMember(Name:="CanMergeToVersion", EmitDefaultValue:=False)> Private m_CanMergeToVersion As List(Of Diamond.Common.Composer.Objects.ComponentCanMergeToVersion) = Nothing

        Public Property RuleBase As RuleBase
            Get
                Return m_RuleBase
            End Get
            Set(ByVal value As RuleBase)
                m_RuleBase = value
            End Set
        End Property

        Public Property CanMergeToVersion As List(Of Composer.Objects.ComponentCanMergeToVersion)
            Get
                Return m_CanMergeToVersion
            End Get
            Set(ByVal value As List(Of Composer.Objects.ComponentCanMergeToVersion))
                m_CanMergeToVersion = value
            End Set
        End Property
    End Class
End Namespace
