' Third-party e-signature operations, grouped by vendor. Each has Description text for display,
' and its serialized string equals its number. Numbers are assigned partly by hand and partly by
' counting on from the member above, so the order in the source differs from numeric order.
Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
<Serializable()> _
<DataContractAttribute(Name:="ThirdPartyType")> _
Public Enum ThirdPartyType As Integer
    <EnumMemberAttribute(Value:="163"), System.ComponentModel.Description("AssureSign Authenticate User")> AssureSignAuthenticateUser = 163
    ''' <summary>
    ''' Each member from here without a value is one more than the member above.
    ''' AssureSignCreateEnvelope is 164, and the count runs to AssureSignCancelEnvelope at 172.
    ''' </summary>
    <EnumMemberAttribute(Value:="164"), System.ComponentModel.Description("AssureSign Create Envelope")> AssureSignCreateEnvelope
    <EnumMemberAttribute(Value:="165"), System.ComponentModel.Description("AssureSign Submit With File")> AssureSignSubmitWithFile
    <EnumMemberAttribute(Value:="166"), System.ComponentModel.Description("AssureSign Close Envelope")> AssureSignCloseEnvelope
    <EnumMemberAttribute(Value:="167"), System.ComponentModel.Description("AssureSign List Templates")> AssureSignListTemplates
    <EnumMemberAttribute(Value:="168"), System.ComponentModel.Description("AssureSign Check Envelope Status")> AssureSignCheckEnvelopeStatus
    <EnumMemberAttribute(Value:="169"), System.ComponentModel.Description("AssureSign List Signatories")> AssureSignListSignatories
    <EnumMemberAttribute(Value:="170"), System.ComponentModel.Description("AssureSign Get Signing Links")> AssureSignGetSigningLinks
    <EnumMemberAttribute(Value:="171"), System.ComponentModel.Description("AssureSign Download Envelope Documents")> AssureSignDownloadEnvelopeDocuments
    <EnumMemberAttribute(Value:="172"), System.ComponentModel.Description("AssureSign Cancel Envelope")> AssureSignCancelEnvelope
    ''' <summary>
    ''' AssureSignUpdateSignatory is set to 180 because 173 to 179 belong to the DocuSign group
    ''' below.
    ''' </summary>
    <EnumMemberAttribute(Value:="180"), System.ComponentModel.Description("AssureSign Update Signatory")> AssureSignUpdateSignatory = 180


    ''' <summary>
    ''' DocuSignLogin must keep its explicit 173. Without it, it would count on from 180 and become
    ''' 181, and the following DocuSign members would move to 182 to 187, away from their serialized
    ''' strings.
    ''' </summary>
    <EnumMemberAttribute(Value:="173"), System.ComponentModel.Description("DocuSign Login")> DocuSignLogin = 173
    <EnumMemberAttribute(Value:="174"), System.ComponentModel.Description("DocuSign Request StatusEx")> DocuSignRequestStatusEx
    <EnumMemberAttribute(Value:="175"), System.ComponentModel.Description("DocuSign Request Recipient Token")> DocuSignRequestRecipientToken
    <EnumMemberAttribute(Value:="176"), System.ComponentModel.Description("DocuSign Create And Send Envelope")> DocuSignCreateAndSendEnvelope
    <EnumMemberAttribute(Value:="177"), System.ComponentModel.Description("DocuSign Void Envelope")> DocuSignVoidEnvelope
    <EnumMemberAttribute(Value:="178"), System.ComponentModel.Description("DocuSign Correct And Resend Envelope")> DocuSignCorrectAndResendEnvelope
    <EnumMemberAttribute(Value:="179"), System.ComponentModel.Description("DocuSign Request PDF")> DocuSignRequestPDF


End Enum
End Namespace
