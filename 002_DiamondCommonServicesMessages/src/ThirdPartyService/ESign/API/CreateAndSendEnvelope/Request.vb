' Defines the WCF message contracts for creating and sending an e-sign envelope. A Request wraps a
' RequestData that carries the print forms, the email text, the policyholder names, the ZIP code
' and the recipients. The matching Response wraps a ResponseData that carries the resulting ESign
' record, per-recipient statuses, and the signer's user name and URL token. The generic
' RequestBase and ResponseBase types tie each data class to the SOAP wrapper element named in its
' MessageContract attribute.
Imports Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.Printing

Namespace ThirdPartyService.ESign.API.CreateAndSendEnvelope
    <DataContract>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData

        <DataMember(Name:="PrintForms", EmitDefaultValue:=False)>
        Public Property PrintForms As InsCollection(Of PrintForm)

        <DataMember(Name:="EmailBlurb", EmitDefaultValue:=False)>
        Public Property EmailBlurb As String

        ''' <summary>
        ''' The String.Empty initializer differs from the string default of Nothing, so an unset
        ''' name is still sent as an empty element despite EmitDefaultValue False.
        ''' DataContractSerializer does not run initializers when it deserializes, so an omitted
        ''' element arrives as Nothing rather than empty.
        ''' </summary>
        <DataMember(Name:="PolicyholderFirstName", EmitDefaultValue:=False)>
        Public Property PolicyholderFirstName As String = String.Empty

        <DataMember(Name:="PolicyholderLastName", EmitDefaultValue:=False)>
        Public Property PolicyholderLastName As String = String.Empty

        <DataMember(Name:="Policyholder2FirstName", EmitDefaultValue:=False)>
        Public Property Policyholder2FirstName As String = String.Empty

        <DataMember(Name:="Policyholder2LastName", EmitDefaultValue:=False)>
        Public Property Policyholder2LastName As String = String.Empty

        <DataMember(Name:="ZipCode", EmitDefaultValue:=False)>
        Public Property ZipCode As String = String.Empty

        <DataMember(Name:="Recipients", EmitDefaultValue:=False)>
        Public Property Recipients As InsCollection(Of Recipient)

    End Class

    <DataContract>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        ''' <summary>
        ''' The Global. prefix is needed because, inside the ThirdPartyService.ESign namespace, a
        ''' bare ESign would resolve to the namespace rather than the Diamond.Common.Objects.ESign
        ''' class.
        ''' </summary>
        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Public Property ESign As Global.Diamond.Common.Objects.ESign

        <DataMember(Name:="RecipientStatuses", EmitDefaultValue:=False)>
        Public Property RecipientStatuses As InsCollection(Of RecipientStatus)

        <DataMember(Name:="SignerUserName", EmitDefaultValue:=False)>
        Public Property SignerUserName As String

        <DataMember(Name:="RecipientURLToken", EmitDefaultValue:=False)>
        Public Property RecipientURLToken As String

    End Class

    <MessageContract(WrapperName:="ESign.API.CreateAndSendEnvelope.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ESign.API.CreateAndSendEnvelope.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
