' Requests a rule version by rule id, together with a validation object. Both are private data
' members exposed through pass-through properties.
Imports System.Runtime.Serialization

Namespace RuleEngineService.LoadRuleVersion

    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Properties"

        ''' <summary>
        ''' A RuleId of 0 is the Integer default, so EmitDefaultValue False leaves it out of the
        ''' message.
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)> _
        Private m_RuleId As Integer

        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)> _
        Private m_DiamondValidation As Objects.DiamondValidation

        Public Property RuleId As Integer
            Get
                Return m_RuleId
            End Get
            Set(value As Integer)
                m_RuleId = value
            End Set
        End Property

        Public Property DiamondValidation As Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property

#End Region

    End Class

End Namespace
