#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Transaction


#End Region

Namespace ClaimsService.VoidTransaction

    ''' <summary>
    ''' RequestData
    ''' Request data container for Void Transaction Message 
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()>
    <DataContract(), KnownType(GetType(Transaction))> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Request Properties "

        ''' <summary>
        ''' ClaimControlId
        ''' Governing Claim Control Record containing the transaction.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Private m_ClaimControlId As Integer


        ''' <summary>
        ''' ClaimantNum
        ''' Applicable Claimant number.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
        Private m_ClaimantNum As Integer

        ''' <summary>
        ''' ClaimFeatureNum
        ''' Associated Claim Feature to be ran against
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
        Private m_ClaimFeatureNum As Integer

        ''' <summary>
        ''' TransactionNum
        ''' Primary Key of the Transaction record to be updated.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="TransactionNum", EmitDefaultValue:=False)> _
        Private m_TransactionNum As Integer

        ''' <summary>
        ''' Zero is left out of the message and reads back as zero, so a request without a void
        ''' reason arrives with ClaimTransactionVoidReasonId set to 0.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionVoidReasonId", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionVoidReasonId As Integer

        ''' <summary>
        ''' m_CheckPossession
        ''' Flag if staff possesses claimant (from local table only to allow changes to EOR trans)
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="CheckPossession", EmitDefaultValue:=False)> _
        Private m_CheckPossession As Boolean

        ''' <summary>
        ''' SaveAttempt
        ''' Second, third, fourth attempts to save a void often involve overriding soft errors detected on prior attempts.
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="SaveAttempt")> _
        Private m_SaveAttempt As Enums.Claims.SaveAttempt = Enums.Claims.SaveAttempt.FirstAttempt

        ''' <summary>
        ''' ClaimTransactionStatus
        ''' </summary>
        <DataMember(Name:="ClaimTransactionStatus", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionStatus As Enums.Claims.ClaimTransactionStatus = Enums.Claims.ClaimTransactionStatus.NotSet

        ''' <summary>
        ''' False is left out of the message. A receiver that finds no element gets False, the same
        ''' as an explicit False.
        ''' </summary>
        <DataMember(Name:="DigitalPaymentDoNotStopPayment", EmitDefaultValue:=False)> _
        Private m_DigitalPaymentDoNotStopPayment As Boolean

#End Region

        ''' <summary>
        ''' ClaimControlId
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimControlId() As Integer
            Get
                ' Zero is left out of the message, as it is for every Integer member here, and
                ' reads back as 0 on the receiver.
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimantNum
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimFeatureNum
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property

        ''' <summary>
        ''' TransactionNum
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property TransactionNum() As Integer
            Get
                ' Like the other keys, zero is left out of the message, so the receiver cannot
                ' tell an unset TransactionNum from 0.
                Return m_TransactionNum
            End Get
            Set(ByVal value As Integer)
                m_TransactionNum = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimTransactionVoidReasonId
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimTransactionVoidReasonId() As Integer
            Get
                Return m_ClaimTransactionVoidReasonId
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionVoidReasonId = value
            End Set
        End Property

        ''' <summary>
        ''' CheckPossession
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property CheckPossession() As Boolean
            Get
                Return m_CheckPossession
            End Get
            Set(ByVal value As Boolean)
                m_CheckPossession = value
            End Set
        End Property

        ''' <summary>
        ''' SaveAttempt
        ''' Second, third, fourth attempts to save a void often involve overriding soft errors detected on prior attempts.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property SaveAttempt() As Enums.Claims.SaveAttempt
            Get
                ' The DataMember for this field lacks EmitDefaultValue False, so SaveAttempt is
                ' always written. This matters because the serializer does not run field
                ' initializers: a message without this member would deserialize to the enum's zero
                ' value, not to FirstAttempt.
                Return m_SaveAttempt
            End Get
            Set(value As Enums.Claims.SaveAttempt)
                m_SaveAttempt = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimTransactionStatus
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimTransactionStatus() As Enums.Claims.ClaimTransactionStatus
            Get
                ' NotSet is only the starting value for instances built in code. Because
                ' initializers are skipped, a deserialized instance whose message lacks this
                ' member holds the enum's zero value. A status equal to that zero value is also
                ' left out of the message.
                Return m_ClaimTransactionStatus
            End Get
            Set(value As Enums.Claims.ClaimTransactionStatus)
                m_ClaimTransactionStatus = value
            End Set
        End Property

        Public Property DigitalPaymentDoNotStopPayment() As Boolean
            Get
                Return m_DigitalPaymentDoNotStopPayment
            End Get
            Set(ByVal value As Boolean)
                m_DigitalPaymentDoNotStopPayment = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' ResponseData
    ''' Response data container for Void Transaction Message
    ''' </summary>
    ''' <remarks></remarks>
    <Serializable()>
    <DataContract(), KnownType(GetType(Transaction))> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Response Properties "

        ''' <summary>
        ''' ClaimTransactionNum
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> _
        Private m_ClaimTransactionNum As Integer


        ''' <summary>
        ''' Applicable Transactions
        ''' </summary>
        ''' <remarks></remarks>
        <DataMember(Name:="Transactions", EmitDefaultValue:=False)> _
        Private m_Transactions As InsCollection(Of Transaction)

#End Region

        ''' <summary>
        ''' ClaimTransactionNum
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property ClaimTransactionNum() As Integer
            Get
                ' Zero is left out of the message, so a reply with no ClaimTransactionNum reads as
                ' 0.
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property

        ''' <summary>
        ''' The wire name is "Transactions". A Nothing collection is left out of the message, and
        ''' the receiver sees Nothing, not an empty collection.
        ''' </summary>
        Public Property Transactions() As InsCollection(Of Transaction)
            Get
                Return m_Transactions
            End Get
            Set(ByVal value As InsCollection(Of Transaction))
                m_Transactions = value
            End Set
        End Property

#Region " OnSerializing, OnSerialized, OnDeserialized Handlers "

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
       Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' Serializable lets these message types also pass through formatters that require it. The WCF
    ''' wire shape comes from the message and data contract attributes.
    ''' </summary>
    <Serializable()>
    <MessageContract(WrapperName:="VoidTransaction.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The wrapper name "VoidTransaction.Response" is part of the contract, so changing it breaks
    ''' existing clients.
    ''' </summary>
    <Serializable()>
    <MessageContract(WrapperName:="VoidTransaction.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
