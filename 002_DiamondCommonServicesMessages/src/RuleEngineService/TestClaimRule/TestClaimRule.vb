' Declares WCF messages whose response reports a Success flag, an evaluated object of any type and
' a DiamondValidation. Because EvalObject is declared As Object, the serializer relies on the
' KnownType list on ResponseData to rebuild the object's runtime type.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace RuleEngineService.TestClaimRule

    ''' <summary>
    ''' Each KnownType names a concrete type that may appear in the Object-typed EvalObject or
    ''' elsewhere in the response graph. An instance of a type that is not listed fails DataContract
    ''' serialization, so any new claim object returned as EvalObject has to be added here.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Claims.Claim))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControl))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlVehicle))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlProperty))>
    <KnownType(GetType(Objects.Claims.LossNotice.LossNoticeData))>
    <KnownType(GetType(Objects.Claims.Claimant.Claimant))>
    <KnownType(GetType(Objects.Claims.Claimant.ClaimantData))>
    <KnownType(GetType(Objects.Claims.Claimant.Litigation))>
    <KnownType(GetType(Objects.Claims.Feature.FeatureData))>
    <KnownType(GetType(Objects.Claims.Transaction.Transaction))>
    <KnownType(GetType(Objects.Claims.Transaction.TransactionData))>
    <KnownType(GetType(Objects.Attachments.AttachListItem))>
    <KnownType(GetType(Objects.ThirdParty.Metro.MetroRequestMain))>
    <KnownType(GetType(Objects.ThirdParty.Metro.Addl_Information))>
    <KnownType(GetType(Objects.Notes.Note))>
    <KnownType(GetType(Objects.Claims.ClaimControl.ClaimControlPropertyAppraisal))>
    <KnownType(GetType(Objects.Claims.Feature.ClaimNegotiation))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is not emitted, but it still reads back as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Public Property Success As Boolean

        ''' <summary>
        ''' Because the member is declared As Object, the XML records the runtime type, and the
        ''' receiver resolves that type against the KnownType list. Nothing is omitted from the
        ''' message.
        ''' </summary>
        <DataMember(Name:="EvalObject", EmitDefaultValue:=False)>
        Public Property EvalObject As Object

        <DataMember(Name:="DiamondValidation", EmitDefaultValue:=False)>
        Public Property DiamondValidation As Objects.DiamondValidation

    End Class

    <MessageContract(WrapperName:="TestClaimRule.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TestClaimRule.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class


End Namespace
