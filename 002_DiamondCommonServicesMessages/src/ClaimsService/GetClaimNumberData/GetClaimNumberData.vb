' Defines the WCF messages for fetching claim number data for one CompanyStateLOBId. The request
' sends only that integer. The response returns two collections, the ClaimNumberField entries and
' the ClaimNumberFieldType entries, each exposed through a property over a private backing field
' that starts as an empty collection.
Imports Diamond.Common.Services
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetClaimNumberData
    <MessageContract(WrapperName:="GetClaimNumberData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetClaimNumberData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(EmitDefaultValue:=False)>
        Public Property CompanyStateLOBId As Integer
    End Class
    <DataContract()>
    <KnownType(GetType(Common.Objects.Claims.ClaimNumberField))>
    <KnownType(GetType(Common.Objects.Claims.ClaimNumberFieldType))>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Starts empty, so a response built in code never hands callers Nothing. Deserialization
        ''' skips field initializers, though, so an omitted list arrives as Nothing on the receiving
        ''' side.
        ''' </summary>
        Private m_claimnumberfield As New InsCollection(Of Common.Objects.Claims.ClaimNumberField)
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimNumberField As InsCollection(Of Common.Objects.Claims.ClaimNumberField)
            Get
                Return m_claimnumberfield
            End Get
            Set(value As InsCollection(Of Common.Objects.Claims.ClaimNumberField))
                m_claimnumberfield = value
            End Set
        End Property

        ''' <summary>
        ''' Same initializer rule as the field list: empty on new instances, Nothing after
        ''' deserializing a message that left it out.
        ''' </summary>
        Private m_claimnumberfieldtype As New InsCollection(Of Common.Objects.Claims.ClaimNumberFieldType)
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimNumberFieldType As InsCollection(Of Common.Objects.Claims.ClaimNumberFieldType)
            Get
                Return m_claimnumberfieldtype
            End Get
            Set(value As InsCollection(Of Common.Objects.Claims.ClaimNumberFieldType))
                m_claimnumberfieldtype = value
            End Set
        End Property
    End Class
End Namespace
