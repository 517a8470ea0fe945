' Message contracts for voiding an envelope: the request carries one flag for cancelling remote
' e-signing on an issued policy, and the response returns the resulting ESign record.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface

Namespace ThirdPartyService.ESign.API.VoidEnvelope
    <DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData
        ''' <summary>
        ''' A False value is omitted from the message, so only a True flag is actually transmitted.
        ''' </summary>
        <DataMember(Name:="IsCancellingRemoteESignProcessOnIssuedPolicy", EmitDefaultValue:=False)>
        Public Property IsCancellingRemoteESignProcessOnIssuedPolicy As Boolean

    End Class
    <DataContract>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData
        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Public Property ESign As Global.Diamond.Common.Objects.ESign

    End Class

    <MessageContract(WrapperName:="ESign.API.VoidEnvelope.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ESign.API.VoidEnvelope.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
