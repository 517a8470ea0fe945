' Defines the messages for validating whether a claim can be closed. The request names the claim
' by control id and carries a Deny flag, and the response returns a Success flag.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.ValidateClaimClosure


    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        ''' <summary>
        ''' False is omitted from the message and reads back as False, so only a True Deny travels
        ''' on the wire.
        ''' </summary>
        <DataMember(Name:="Deny", EmitDefaultValue:=False)>
        Private m_Deny As Boolean

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property Deny As Boolean
            Get
                Return m_Deny
            End Get
            Set(value As Boolean)
                m_Deny = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' Success follows the same rule: a receiver cannot tell an explicit False from an omitted
        ''' element, and needs no separate check for it.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#Region "Public Properties"

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ValidateClaimClosure.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ValidateClaimClosure.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
