' Defines the request and response messages for saving a claimant together with its injury,
' visits, EFT account holders and digital payments. The response returns Success and the resulting
' ClaimantNum. RequestData mixes three field setups. Some members start as Nothing, two
' collections start as empty instances, and three setters pass through the base class
' SetFieldValue instead of assigning directly. Every member uses EmitDefaultValue False, so
' defaults and Nothing references are omitted, while initialized empty collections are still sent.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Claims.Payee
Imports Diamond.Common.Objects.Claims.Transaction
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.EFT

Namespace ClaimsService.SaveClaimant
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(DigitalPayment))>
    <KnownType(GetType(TransactionKey))>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="Claimant", EmitDefaultValue:=False)>
        Private m_Claimant As Claimant
        <DataMember(Name:="ClaimantInjury", EmitDefaultValue:=False)>
        Private m_ClaimantInjury As Injury
        ''' <summary>
        ''' A False value is not written, so the receiver cannot distinguish an explicit False from
        ''' an unset flag.
        ''' </summary>
        <DataMember(Name:="CalledFromFNOL", EmitDefaultValue:=False)>
        Private m_CalledFromFNOL As Boolean
        ''' <summary>
        ''' Attempt is an enum-typed member. Its default (zero) value is omitted from the message
        ''' like any other default.
        ''' </summary>
        <DataMember(Name:="Attempt", EmitDefaultValue:=False)>
        Private m_Attempt As SaveAttempt

        ''' <summary>
        ''' This field is protected so derived request types can reach it directly. It starts as
        ''' Nothing, and unlike the lazy getters elsewhere its getter does not create an instance,
        ''' so callers must handle Nothing.
        ''' </summary>
        <DataMember(Name:="EFTAccountPolicyHolder", EmitDefaultValue:=False)>
        Protected m_EFTAccountPolicyHolder As InsCollection(Of EftAccountPolicyHolder)
        <DataMember(Name:="Visits", EmitDefaultValue:=False)>
        Protected m_Visits As InsCollection(Of ClaimantVisit)

        ''' <summary>
        ''' On the sending side, the initializer gives each new request an empty collection, which
        ''' is emitted because it is not Nothing. A data-contract deserializer does not run field
        ''' initializers, so a received message without this element leaves the field Nothing.
        ''' </summary>
        <DataMember(Name:="PendingDigitalPaymentTransactionKeys", EmitDefaultValue:=False)>
        Private m_PendingDigitalPaymentTransactionKeys As InsCollection(Of TransactionKey) = New InsCollection(Of TransactionKey)
        ''' <summary>
        ''' A PreviousClaimPayeeId of 0 is not sent. Any nonzero value travels as given.
        ''' </summary>
        <DataMember(Name:="PreviousClaimPayeeId", EmitDefaultValue:=False)>
        Private m_PreviousClaimPayeeId As Integer

        ''' <summary>
        ''' This field also starts as an empty instance, so a sender that never touches it still
        ''' emits an empty DigitalPayments element.
        ''' </summary>
        <DataMember(Name:="DigitalPayments", EmitDefaultValue:=False)>
        Protected m_DigitalPayments As InsCollection(Of DigitalPayment) = New InsCollection(Of DigitalPayment)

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

        Public Property ClaimantInjury() As Injury
            Get
                Return m_ClaimantInjury
            End Get
            Set(value As Injury)
                m_ClaimantInjury = value
            End Set
        End Property

        Public Property CalledFromFNOL() As Boolean
            Get
                Return m_CalledFromFNOL
            End Get
            Set(value As Boolean)
                m_CalledFromFNOL = value
            End Set
        End Property

        Public Property Attempt() As SaveAttempt
            Get
                Return m_Attempt
            End Get
            Set(value As SaveAttempt)
                m_Attempt = value
            End Set
        End Property

        Public Property EFTAccountPolicyHolder() As InsCollection(Of EftAccountPolicyHolder)
            Get
                Return m_EFTAccountPolicyHolder
            End Get
            Set(value As InsCollection(Of EftAccountPolicyHolder))
                ' Assignment goes through the base SetFieldValue, passing the field by reference
                ' along with its name and True. Visits and DigitalPayments use the same call, but
                ' the other setters assign directly.
                Me.SetFieldValue(Of InsCollection(Of EftAccountPolicyHolder))(m_EFTAccountPolicyHolder, value, "EFTAccountPolicyHolder", True)
            End Set
        End Property

        Public Property Visits() As InsCollection(Of ClaimantVisit)
            Get
                Return m_Visits
            End Get
            Set(value As InsCollection(Of ClaimantVisit))
                Me.SetFieldValue(Of InsCollection(Of ClaimantVisit))(m_Visits, value, "Visits", True)
            End Set
        End Property

        Public Property PendingDigitalPaymentTransactionKeys() As InsCollection(Of TransactionKey)
            Get
                Return m_PendingDigitalPaymentTransactionKeys
            End Get
            Set(value As InsCollection(Of TransactionKey))
                ' This setter assigns directly without SetFieldValue, so a caller can replace the
                ' initialized collection with Nothing. The member is then omitted from the
                ' message.
                m_PendingDigitalPaymentTransactionKeys = value
            End Set
        End Property

        Public Property PreviousClaimPayeeId() As Integer
            Get
                Return m_PreviousClaimPayeeId
            End Get
            Set(value As Integer)
                m_PreviousClaimPayeeId = value
            End Set
        End Property

        Public Property DigitalPayments() As InsCollection(Of DigitalPayment)
            Get
                Return m_DigitalPayments
            End Get
            Set(value As InsCollection(Of DigitalPayment))
                Me.SetFieldValue(Of InsCollection(Of DigitalPayment))(m_DigitalPayments, value, "DigitalPayments", True)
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
        ''' The explicit initializers equal the type defaults. A failed save with ClaimantNum 0 is
        ''' therefore sent with neither element present.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean = False
        ''' <summary>
        ''' This field returns the claimant number produced by the save. A value of 0 is
        ''' indistinguishable from a missing element.
        ''' </summary>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer = 0

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region
    End Class
    ''' <summary>
    ''' These are the wire wrapper names for the SaveClaimant operation messages.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimant.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimant.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
