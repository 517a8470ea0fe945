' Defines the messages for fetching rule versions. The request carries nothing beyond what
' RequestDataBase supplies, and the response returns a list of RuleVersion objects. Because of
' EmitDefaultValue False, a Nothing list is left out of the reply, while an empty list is still
' sent.
Imports Ralrolor.RuleEngine.Common.Objects

Namespace RuleEngineService.LoadRuleVersions

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <System.Runtime.Serialization.DataMember(Name:="RuleVersions", EmitDefaultValue:=False)>
        Private m_RuleVersions As List(Of RuleData.RuleVersion)

        Public Property RuleVersions() As List(Of RuleData.RuleVersion)
            Get
                Return m_RuleVersions
            End Get
            Set(ByVal value As List(Of RuleData.RuleVersion))
                m_RuleVersions = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadRuleVersions.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadRuleVersions.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
