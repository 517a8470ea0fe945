' Message contracts for querying an envelope's status. The request names which parties sign (first
' insured, second insured, agent) and gives their emails and names plus the recipient list. The
' response returns the status enum, the ESign record, the next recipient's user name and URL
' token, the agency email and per-recipient statuses. Both data classes extend the shared ESign
' API base data types.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface
Imports Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base
Imports System.ServiceModel
Imports Diamond.Common.Enums.ESign

Namespace ThirdPartyService.ESign.API.GetEnvelopeStatus
    <DataContract>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.RequestData

        ''' <summary>
        ''' Because EmitDefaultValue is False, a False flag is never written and the receiver gets
        ''' the Boolean default, so False and absent look the same. The same holds for the two flags
        ''' below.
        ''' </summary>
        <DataMember(Name:="IsEsignInsured", EmitDefaultValue:=False)>
        Public Property IsEsignInsured As Boolean

        <DataMember(Name:="IsEsignInsured2", EmitDefaultValue:=False)>
        Public Property IsEsignInsured2 As Boolean

        <DataMember(Name:="IsEsignAgent", EmitDefaultValue:=False)>
        Public Property IsEsignAgent As Boolean

        <DataMember(Name:="AgentEmail", EmitDefaultValue:=False)>
        Public Property AgentEmail As String

        <DataMember(Name:="PolicyholderEmail", EmitDefaultValue:=False)>
        Public Property PolicyholderEmail As String

        <DataMember(Name:="Policyholder2Email", EmitDefaultValue:=False)>
        Public Property Policyholder2Email As String

        <DataMember(Name:="PolicyholderName", EmitDefaultValue:=False)>
        Public Property PolicyholderName As String

        <DataMember(Name:="Policyholder2Name", EmitDefaultValue:=False)>
        Public Property Policyholder2Name As String

        <DataMember(Name:="Recipients", EmitDefaultValue:=False)>
        Public Property Recipients As InsCollection(Of Recipient)

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        ''' <summary>
        ''' The enum's zero-valued member is not emitted under EmitDefaultValue False, so a response
        ''' carrying it arrives with the element absent and reads back as that same default.
        ''' </summary>
        <DataMember(Name:="EnvelopeStatusId", EmitDefaultValue:=False)>
        Public Property EnvelopeStatusId As Global.Diamond.Common.Enums.ESign.EnvelopeStatus

        ''' <summary>
        ''' As in the other envelope responses, the Global. prefix keeps ESign from binding to the
        ''' enclosing ThirdPartyService.ESign namespace.
        ''' </summary>
        <DataMember(Name:="ESign", EmitDefaultValue:=False)>
        Public Property ESign As Global.Diamond.Common.Objects.ESign

        <DataMember(Name:="NextRecipientUserName", EmitDefaultValue:=False)>
        Public Property NextRecipientUserName As String

        <DataMember(Name:="NextRecipientURLToken", EmitDefaultValue:=False)>
        Public Property NextRecipientURLToken As String

        <DataMember(Name:="AgencyEmail", EmitDefaultValue:=False)>
        Public Property AgencyEmail As String

        <DataMember(Name:="RecipientStatuses", EmitDefaultValue:=False)>
        Public Property RecipientStatuses As InsCollection(Of Objects.ESignInterface.RecipientStatus)

    End Class

    <MessageContract(WrapperName:="ESign.API.GetEnvelopeStatus.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ESign.API.GetEnvelopeStatus.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
