' Contracts for saving the LnAirportAI entries of one loss notice airport, built the same way as
' the aircraft version. RequestData identifies the airport by master id, image number and airport
' number, and carries the collection to save. ResponseData replies with a success flag. Request
' and Response wrap both payloads.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.SaveLossNoticeAirportAIs

    ''' <summary>
    ''' KnownType adds LnAirportAI to the serializer's known types, so the items in the collection
    ''' can be written and read.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(LnAirportAI))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each of these keys is skipped when it is 0 and comes back as 0, so a zero key looks the
        ''' same as one that was never set.
        ''' </summary>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Public Property ClaimLnMasterId As Integer

        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Public Property ClaimLnImageNum As Integer

        <DataMember(Name:="ClaimLnAirportNum", EmitDefaultValue:=False)> _
        Public Property ClaimLnAirportNum As Integer

        <DataMember(Name:="LnAirportAIs", EmitDefaultValue:=False)> _
        Public Property LnAirportAIs As InsCollection(Of LnAirportAI)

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

    <MessageContract(WrapperName:="SaveLossNoticeAirportAIs.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveLossNoticeAirportAIs.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
