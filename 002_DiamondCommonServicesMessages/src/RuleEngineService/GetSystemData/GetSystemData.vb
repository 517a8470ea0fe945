' Declares a WCF message pair with an empty request payload and a response that carries a single
' rule engine SystemData object.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace RuleEngineService.GetSystemData

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing value is left out of the XML and reads back as
        ''' Nothing on the receiving side.
        ''' </summary>
        <DataMember(Name:="RuleEngineSystemData", EmitDefaultValue:=False)>
        Public Property RuleEngineSystemData As Ralrolor.RuleEngine.Common.SystemData
    End Class

    <MessageContract(WrapperName:="GetSystemData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetSystemData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
