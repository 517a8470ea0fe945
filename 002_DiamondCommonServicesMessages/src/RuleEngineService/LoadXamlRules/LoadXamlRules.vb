' Declares WCF messages with an empty request payload and a response that carries a list of
' XamlRule objects.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace RuleEngineService.LoadXamlRules

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class


    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The wire element is XamlRules while the property is LoadXamlRules, so renaming the
        ''' property leaves the serialized name unchanged. A Nothing list is omitted rather than
        ''' sent as an empty element.
        ''' </summary>
        <DataMember(Name:="XamlRules", EmitDefaultValue:=False)>
        Public Property LoadXamlRules As List(Of XamlRule)
    End Class


    <MessageContract(WrapperName:="LoadXamlRules.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadXamlRules.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
