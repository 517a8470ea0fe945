' Defines the WCF messages for saving one ClaimExposure object and reporting a Boolean success
' flag; both data classes register ClaimExposure as a known type.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports Diamond.Common.Objects.Claims
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimExposure

    <DataContract()>
    <KnownType(GetType(ClaimExposure))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left out of the message when Nothing, so a request sent without an exposure arrives with
        ''' this property Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimExposure As ClaimExposure

    End Class

    <DataContract()>
    <KnownType(GetType(ClaimExposure))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is omitted on the wire and read back as False, so an absent flag and a
        ''' failure look the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="SaveClaimExposure.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveClaimExposure.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
