' Declares the IsOffsetPayment messages. The request carries three integers,
' ClaimTransactionCategoryId, ClaimTransactionTypeId and VersionId, and the response returns one
' Boolean, IsOffset. As with the other messages, Request and Response bind the payloads to
' RequestBase and ResponseBase as WCF message contracts with fixed wrapper names.
Namespace ClaimsService

Namespace IsOffsetPayment

    ''' <summary>
    ''' The IsOffsetPayment Request message.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase


        ''' <summary>
        ''' Each of the three ids is left out of the message when it is 0, and the receiving side
        ''' reads a missing id as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ClaimTransactionCategoryId", EmitDefaultValue:=False)>
        Private m_ClaimTransactionCategoryId As Integer

        Public Property ClaimTransactionCategoryId() As Integer
            Get
                Return m_ClaimTransactionCategoryId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionCategoryId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClaimTransactionTypeId", EmitDefaultValue:=False)>
        Private m_ClaimTransactionTypeId As Integer

        Public Property ClaimTransactionTypeId() As Integer
            Get
                Return m_ClaimTransactionTypeId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The IsOffsetPayment Response message.
    ''' </summary>
    ''' <remarks>
    ''' ResponseData.IsOffset
    ''' returns True if the payment is an offset
    ''' </remarks>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ResponseData))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        ''' <summary>
        ''' The empty public constructor allows callers to write New ResponseData(). Deserialization
        ''' does not invoke it.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' IsOffset is written only when True. An absent member reads as False, which is the same
        ''' result a caller sees for a response that never set it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsOffset", EmitDefaultValue:=False)>
        Private m_IsOffset As Boolean

        Public Property IsOffset() As Boolean
            Get
                Return m_IsOffset
            End Get
            Set(ByVal value As Boolean)
                m_IsOffset = value
            End Set
        End Property

    End Class

    <ServiceModel.MessageContract(WrapperName:="IsOffsetPayment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <ServiceModel.MessageContract(WrapperName:="IsOffsetPayment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace

End Namespace
