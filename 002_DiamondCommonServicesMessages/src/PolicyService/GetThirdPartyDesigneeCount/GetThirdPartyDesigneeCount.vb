' Messages for counting third-party designees on a policy: the request carries a policy id, an
' image number and a policy number, and the reply returns the count as an integer.
Imports System.Runtime.Serialization
Namespace PolicyService.GetThirdPartyDesigneeCount

    <System.ServiceModel.MessageContract(WrapperName:="GetThirdPartyDesigneeCount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyId As Integer
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyImageNum As Integer
        <DataMember(EmitDefaultValue:=False)> Public Property PolicyNumber As String
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="GetThirdPartyDesigneeCount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    <KnownType(GetType(Diamond.Common.Objects.Claims.ClaimControl.ClaimDOI))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' A count of zero is not written, and the reader gets zero anyway because it is the
        ''' Integer default.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property TPDCount As Integer
    End Class
End Namespace
