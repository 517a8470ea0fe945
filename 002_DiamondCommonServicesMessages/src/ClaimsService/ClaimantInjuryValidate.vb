' Defines an empty request and an empty response payload for the ClaimantInjuryValidate call,
' wrapped as WCF message contracts. Only the inherited base members travel.
Namespace ClaimsService

Namespace ClaimantInjuryValidate

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

    End Class

    ''' <summary>
    ''' KnownType registers Claimant.Injury, so an Injury instance placed in a base-typed member of
    ''' this response can still be serialized.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Common.Objects.Claims.Claimant.Injury))>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase


    End Class

    <ServiceModel.MessageContract(WrapperName:="ClaimantInjuryValidate.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="ClaimantInjuryValidate.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
