' Message contracts for the e-sign login call: the request identifies agency, producer, version,
' default vendor, policy and policy image as integers, and the response returns one Credentials
' object plus a list of them.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ESignInterface

Namespace ThirdPartyService.ESign.API.Login
    ''' <summary>
    ''' Derives from RequestDataBase rather than the ESign API Base.RequestData used by the envelope
    ''' requests, so it carries none of that base's members.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, any of these integers left at 0 is omitted and reads back
        ''' as 0, so a 0 cannot be told apart from a value that was never supplied.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
        Public Property AgencyId As Integer
        <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
        Public Property AgencyProducerId As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Public Property VersionId As Integer
        <DataMember(Name:="DefaultVendorId", EmitDefaultValue:=False)>
        Public Property DefaultVendorId As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Public Property PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Public Property PolicyImageNum As Integer

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ThirdPartyService.ESign.API.Base.ResponseData

        <DataMember(Name:="Credentials", EmitDefaultValue:=False)>
        Public Property Credentials As Credentials

        ''' <summary>
        ''' The initializer only applies to objects built in code. DataContractSerializer skips it
        ''' when deserializing, so a response that omits this element yields Nothing here instead of
        ''' an empty collection.
        ''' </summary>
        <DataMember(Name:="CredentialsList", EmitDefaultValue:=False)>
        Public Property CredentialsList As InsCollection(Of Credentials) = New InsCollection(Of Credentials)
    End Class

    <MessageContract(WrapperName:="ESign.API.Login.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <MessageContract(WrapperName:="ESign.API.Login.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
