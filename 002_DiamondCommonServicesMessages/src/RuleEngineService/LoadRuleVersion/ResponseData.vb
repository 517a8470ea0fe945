' Returns the loaded rule version as one data member behind a pass-through property. When the
' version is Nothing, the member is left out of the message.
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace RuleEngineService.LoadRuleVersion
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Properties"

        <DataMember(Name:="RuleVersion", EmitDefaultValue:=False)> _
        Private m_RuleVersion As RuleVersion

        Public Property RuleVersion As RuleVersion
            Get
                Return m_RuleVersion
            End Get
            Set(value As RuleVersion)
                m_RuleVersion = value
            End Set
        End Property
#End Region

    End Class

End Namespace
