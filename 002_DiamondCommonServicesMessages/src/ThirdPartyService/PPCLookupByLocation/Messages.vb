' Sends a policy location with its policy id, image number and version id for a PPC lookup and
' gets a Location back. Both payloads use auto-implemented properties, with DataMember placed on
' the property itself.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.PPCLookupByLocation
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Public Property Location() As Objects.Policy.Location
        ''' <summary>
        ''' Ids and image numbers of 0 are not written and read back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Public Property PolicyId() As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Public Property PolicyImageNum() As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Public Property VersionId() As Integer
    End Class

    ''' <summary>
    ''' KnownType lets PPCObject and ISOPassportPPC instances be read wherever the returned Location
    ''' graph declares a base type for them.
    ''' </summary>
    <DataContract(), KnownType(GetType(PPCObject)), KnownType(GetType(ISOPassportPPC))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Public Property Location() As Location
    End Class

    <MessageContract(WrapperName:="PPCLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="PPCLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
