' Defines the messages for a tax lookup by address. The request sends a policy id, image number,
' Address and transaction effective date, and the reply returns an Address. Here DataMember sits
' on auto-implemented properties, so the serializer reads and writes through the properties rather
' than through declared fields.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace ThirdPartyService.PitneyBowes.GeoTaxLookup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Public Properties "
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Public Property PolicyId() As Int32

        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Public Property PolicyImageNum() As Int32
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Public Property Address As Objects.Address
        ''' <summary>
        ''' A Date left at its default value is not written, so an unset effective date is absent
        ''' rather than sent as the minimum date.
        ''' </summary>
        <DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
        Public Property TransactionEffectiveDate As Date
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Registers PPCObject and ISOPassportPPC as known types so the serializer can resolve
    ''' instances of them that appear in this reply.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(PPCObject))>
    <KnownType(GetType(ISOPassportPPC))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Public Properties "
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Public Property Address As Objects.Address
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="GeoTaxLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="GeoTaxLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
