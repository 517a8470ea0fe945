' Extends the e-sign base request with recipient corrections and an email text, and the base
' response with an ESign object, per-recipient statuses, a signer user name, a recipient URL token
' and a success flag. Request and Response wrap the two bodies as message contracts.
Imports System.Runtime.Serialization

Namespace ThirdPartyService.ESign.API.ResendEnvelope

    <DataContract>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Has no lazy creation: it is Nothing unless set, omitted when Nothing and Nothing again
        ''' on the receiving side, so code must check before iterating.
        ''' </summary>
        <DataMember(Name:="RecipientCorrections", EmitDefaultValue:=False)>
        Public Property RecipientCorrections As Objects.InsCollection(Of Objects.ESignInterface.RecipientCorrection)

        <DataMember(Name:="EmailBlurb", EmitDefaultValue:=False)>
        Public Property EmailBlurb As String

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Declared on the response and separate from the ESign member the base request carries.
        ''' </summary>
        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Public Property ESign As Objects.ESign

        <DataMember(Name:="RecipientStatuses", EmitDefaultValue:=False)>
        Public Property RecipientStatuses As Objects.InsCollection(Of Objects.ESignInterface.RecipientStatus)

        <DataMember(Name:="SignerUserName", EmitDefaultValue:=False)>
        Public Property SignerUserName As String

        <DataMember(Name:="RecipientURLToken", EmitDefaultValue:=False)>
        Public Property RecipientURLToken As String

        ''' <summary>
        ''' False is left out of the message and read back as False, so the receiver sees the same
        ''' value either way.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)>
        Public Property Successful As Boolean

    End Class

    <MessageContract(WrapperName:="ESign.API.ResendEnvelope.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.ResendEnvelope.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
