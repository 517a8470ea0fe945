' Defines the WCF messages for loading claim exposures by version id. The request carries one
' integer, and the response returns a collection of ClaimExposure objects. Both data classes
' register ClaimExposure as a known type, and each wrapper is paired with its data class through
' the generic base.
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadClaimExposure
    <DataContract()>
    <KnownType(GetType(ClaimExposure))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Serialized as "VersionId" though the property is spelled VersionID; a version of 0 is
        ''' omitted and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="VersionId")>
        Public Property VersionID As Integer

    End Class

    <DataContract()>
    <KnownType(GetType(ClaimExposure))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Has no initializer, so it stays Nothing until set. With EmitDefaultValue off, a Nothing
        ''' collection is left out of the message.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimExposure As InsCollection(Of ClaimExposure)

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadClaimExposure.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadClaimExposure.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
