' Defines the RollFutureWrittenPremium request and response. The request carries a policy id, a
' transaction type, a renewal version and a premium amount, and the response carries a success
' flag. Each member is a private field serialized under a fixed name, with a public property over
' it.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace BillingService.RollFutureWrittenPremium

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        ''' <summary>
        ''' Holds the TransType enum. Because EmitDefaultValue is False, the enum's zero value is
        ''' never written, and when the element is absent the receiver reads that same zero value.
        ''' </summary>
        <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)>
        Private m_TransTypeId As TransType

        <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
        Private m_RenewalVer As Integer

        ''' <summary>
        ''' A premium of 0D is omitted from the message and comes back as 0D, so the receiver sees a
        ''' zero premium and a missing premium as the same thing.
        ''' </summary>
        <DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Private m_Premium As Decimal

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property TransTypeId As TransType
            Get
                Return m_TransTypeId
            End Get
            Set(value As TransType)
                m_TransTypeId = value
            End Set
        End Property

        Public Property RenewalVer As Integer
            Get
                Return m_RenewalVer
            End Get
            Set(value As Integer)
                m_RenewalVer = value
            End Set
        End Property

        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                m_Premium = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps RequestData in the generic request base. WrapperName sets the name of the body wrapper
    ''' element used on the wire.
    ''' </summary>
    <MessageContract(WrapperName:="RollFutureWrittenPremium.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="RollFutureWrittenPremium.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
