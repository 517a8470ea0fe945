' Contracts for saving first-party subrogations together with the Feature records sent alongside
' them. RequestData carries both collections inside Request. ResponseData returns a success flag
' and a FirstPartySubrogation collection inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.SaveClaimFirstPartySubrogations

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The type is fully qualified with Global, so the ClaimControl type is chosen whatever the
        ''' other imported namespaces contain.
        ''' </summary>
        <DataMember(Name:="FirstPartySubrogations", EmitDefaultValue:=False)> _
        Public Property FirstPartySubrogations As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimControl.FirstPartySubrogation)

        <DataMember(Name:="Features", EmitDefaultValue:=False)> _
        Public Property Features As InsCollection(Of Feature)

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

        <DataMember(Name:="FirstPartySubrogations", EmitDefaultValue:=False)> _
        Public Property FirstPartySubrogations As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimControl.FirstPartySubrogation)

    End Class

    ''' <summary>
    ''' These wrapper names spell "party" in lowercase, unlike the namespace, and both ends of the
    ''' call must use this exact string.
    ''' </summary>
    <MessageContract(WrapperName:="SaveClaimFirstpartySubrogations.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimFirstpartySubrogations.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
