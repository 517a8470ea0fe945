Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Authentication

Namespace UtilityService.ValidateCityStateZipCounty
    ''' <summary>
    ''' Submits an address with an Integer ValidationType for city, state, zip and county
    ''' validation; a Nothing address is omitted.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Private m_Address As Address

        Public Property Address() As Address
            Get
                Return m_Address
            End Get
            Set(value As Address)
                m_Address = value
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer rather than an enum. The value 0 is omitted, so the service receives 0
        ''' when it was not set.
        ''' </summary>
        <DataMember(Name:="ValidationType", EmitDefaultValue:=False)> _
        Private m_ValidationType As Integer

        Public Property ValidationType() As Integer
            Get
                Return m_ValidationType
            End Get
            Set(value As Integer)
                m_ValidationType = value
            End Set
        End Property
    End Class
    ''' <summary>Response data for ValidateCityStateZipCounty.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never written, so a failed validation and a missing element look the same to
        ''' the caller.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Message wrappers for this operation; the wrapper names are part of the wire contract.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ValidateCityStateZipCounty.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ValidateCityStateZipCounty.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
