' Declares WCF messages in which the request names a rule by RuleId and the response returns that
' XamlRule. Both payloads also carry a DiamondValidation object.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace RuleEngineService.LoadXamlRule

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' EmitDefaultValue is False, so a RuleId of 0 is not serialized and still reads back as 0.
        ''' Receivers cannot tell an explicit 0 from an omitted value.
        ''' </summary>
        <DataMember(Name:="RuleId", EmitDefaultValue:=False)>
        Public Property RuleId As Integer

        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Public Property DiamondValidation As Objects.DiamondValidation


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="XamlRule", EmitDefaultValue:=False)>
        Public Property XamlRule As XamlRule

        ''' <summary>
        ''' A Nothing validation object is omitted from the XML rather than sent empty.
        ''' </summary>
        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Public Property DiamondValidation As Objects.DiamondValidation

    End Class

    <MessageContract(WrapperName:="LoadXamlRule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadXamlRule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
