' Declares WCF messages that send a list of RuleVersion objects and return a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

Namespace RuleEngineService.SaveRuleVersionStatusCode

<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(Name:="RuleVersions", EmitDefaultValue:=False)>
    Public Property RuleVersions As List(Of RuleVersion)
End Class


<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is the Boolean default and EmitDefaultValue is False, so a failed result is not
    ''' written to the XML. The receiver still reads False because the member is absent.
    ''' </summary>
    <DataMember(Name:="Success", EmitDefaultValue:=False)>
    Public Property Success As Boolean

End Class


<MessageContract(WrapperName:="SaveRuleVersionStatusCode.Request")>
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveRuleVersionStatusCode.Response")>
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class

End Namespace
