' Defines the request and response messages for validating a claimant before it is saved. The
' request carries the Claimant, a VersionId and an optional payee DigitalPayment. The response
' returns Success plus a collection of pending digital-payment TransactionKeys, which matches the
' PendingDigitalPaymentTransactionKeys member on the SaveClaimant request. Members use
' EmitDefaultValue False, so zero, False and Nothing values are omitted from the message.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService.ValidateClaimant
    <DataContract(Name:="RequestData")>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="Claimant", EmitDefaultValue:=False)>
        Private m_Claimant As Claimant
        ''' <summary>
        ''' A VersionId of 0 is not sent. The receiver sees 0 either way.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' The serialized name is PayeeDigitalPayment, taken from the attribute rather than from
        ''' the m_PayeeDigitalPaymentn field name. Renaming the field would not change the wire
        ''' format.
        ''' </summary>
        <DataMember(Name:="PayeeDigitalPayment", EmitDefaultValue:=False)>
        Private m_PayeeDigitalPaymentn As DigitalPayment

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property Claimant() As Claimant
            Get
                Return m_Claimant
            End Get
            Set(value As Claimant)
                m_Claimant = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property PayeeDigitalPayment() As DigitalPayment
            Get
                Return m_PayeeDigitalPaymentn
            End Get

            Set(value As DigitalPayment)
                m_PayeeDigitalPaymentn = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region

    End Class
    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is omitted from the message and read as False by the client.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' A new response starts with an empty collection, which is emitted even when no keys are
        ''' added. A data-contract deserializer does not run this initializer, so a received
        ''' response lacking the element has Nothing here.
        ''' </summary>
        <DataMember(Name:="PendingDigitalPaymentTransactionKeys", EmitDefaultValue:=False)>
        Private m_PendingDigitalPaymentTransactionKeys As InsCollection(Of TransactionKey) = New InsCollection(Of TransactionKey)

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property PendingDigitalPaymentTransactionKeys() As InsCollection(Of TransactionKey)
            Get
                Return m_PendingDigitalPaymentTransactionKeys
            End Get
            Set(value As InsCollection(Of TransactionKey))
                ' This setter assigns directly, so setting Nothing removes the member from the
                ' next serialized response.
                m_PendingDigitalPaymentTransactionKeys = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' These are the wrapper names of the ValidateClaimant operation messages.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="ValidateClaimant.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="ValidateClaimant.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
