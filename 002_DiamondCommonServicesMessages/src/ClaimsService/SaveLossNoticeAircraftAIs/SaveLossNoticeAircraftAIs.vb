' Contracts for saving the LnAircraftAI entries of one loss notice aircraft. RequestData locates
' the aircraft by master id, image number and aircraft number, and carries the collection to save.
' ResponseData answers with a success flag. Request and Response wrap these payloads under the
' names given below.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.SaveLossNoticeAircraftAIs

    ''' <summary>
    ''' KnownType lets the DataContractSerializer handle LnAircraftAI items inside the generic
    ''' collection.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(LnAircraftAI))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If any of these three keys is left at 0, it is omitted from the message and read back as
        ''' 0, so the receiver cannot tell a zero key from an absent one.
        ''' </summary>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Public Property ClaimLnMasterId As Integer

        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Public Property ClaimLnImageNum As Integer

        <DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)> _
        Public Property ClaimLnAircraftNum As Integer

        <DataMember(Name:="LnAircraftAIs", EmitDefaultValue:=False)> _
        Public Property LnAircraftAIs As InsCollection(Of LnAircraftAI)

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="SaveLossNoticeAircraftAIs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveLossNoticeAircraftAIs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
