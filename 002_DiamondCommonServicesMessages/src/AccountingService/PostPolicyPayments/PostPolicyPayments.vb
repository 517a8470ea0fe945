' Defines the messages for posting policy payments. The request carries PayQueue records together
' with batch settings: the LoadEODPayments flag, an agency-bill batch payment flag, a batch total,
' a balance, a statement date and an agency id. The response reports whether the operation
' succeeded and an accounting batch id. Request and Response wrap both in message contracts with
' fixed wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.PostPolicyPayments
<DataContract()> _
<KnownType(GetType(PayQueue))> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' Each member in this class has EmitDefaultValue off, so Nothing, False, zero and the default
    ''' Date are not written and deserialize back to those same defaults; a receiver cannot tell an
    ''' unset member from one set to its default.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="PayQueueRecords")> Private m_PayQueueRecords As InsCollection(Of PayQueue)
    Public Property PayQueueRecords() As InsCollection(Of PayQueue)
        Get
            Return m_PayQueueRecords
        End Get
        Set(ByVal value As InsCollection(Of PayQueue))
            m_PayQueueRecords = value
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="LoadEODPayments")> Private m_LoadEODPayments As Boolean
    Public Property LoadEODPayments() As Boolean
        Get
            Return m_LoadEODPayments
        End Get
        Set(ByVal value As Boolean)
            m_LoadEODPayments = value
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="AgencyBillBatchPayment")> Private m_AgencyBillBatchPayment As Boolean
    Public Property AgencyBillBatchPayment() As Boolean
        Get
            Return m_AgencyBillBatchPayment
        End Get
        Set(ByVal value As Boolean)
            m_AgencyBillBatchPayment = value
        End Set
    End Property

    ''' <summary>
    ''' Decimal zero is omitted; for example a BatchTotal of 0 and a Balance of 125.50 produce only
    ''' a Balance element, and the receiver still reads BatchTotal as 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="BatchTotal")> Private m_BatchTotal As Decimal
    Public Property BatchTotal() As Decimal
        Get
            Return m_BatchTotal
        End Get
        Set(ByVal value As Decimal)
            m_BatchTotal = value
        End Set
    End Property

    <DataMember(EmitDefaultValue:=False, Name:="Balance")> Private m_Balance As Decimal
    Public Property Balance() As Decimal
        Get
            Return m_Balance
        End Get
        Set(ByVal value As Decimal)
            m_Balance = value
        End Set
    End Property

    ''' <summary>
    ''' An unset StatementDate keeps the Date default and is left off the wire.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="StatementDate")> Private m_StatementDate As Date
    Public Property StatementDate() As Date
        Get
            Return m_StatementDate
        End Get
        Set(ByVal value As Date)
            m_StatementDate = value
        End Set
    End Property

    ''' <summary>
    ''' An AgencyId of 0 is omitted and reads back as 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyId")> Private m_AgencyId As Integer
    Public Property AgencyId() As Integer
        Get
            Return m_AgencyId
        End Get
        Set(ByVal value As Integer)
            m_AgencyId = value
        End Set
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

    End Sub
End Class

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
        Get
            Return m_OperationSuccessful
        End Get
        Set(ByVal value As Boolean)
            m_OperationSuccessful = value
        End Set
    End Property

    ''' <summary>
    ''' Zero is omitted like the other numeric members, so a response with no batch id reads back as
    ''' 0.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AccountingBatchId")> Private m_AccountingBatchId As Integer
    Public Property AccountingBatchId() As Integer
        Get
            Return m_AccountingBatchId
        End Get
        Set(ByVal value As Integer)
            m_AccountingBatchId = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="PostPolicyPayments.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="PostPolicyPayments.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
