' Defines an ALI response with no members of its own; KnownType registers PPCObject with the
' serializer, and Response wraps the body for the reply.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ThirdParty

Namespace ThirdPartyService.ProcessALI

    <DataContract()>
    <KnownType(GetType(PPCObject))>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="ProcessALI.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
