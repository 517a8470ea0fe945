' Defines the messages for processing an agency-bill batch payment adjustment. The request carries
' PayQueue records with the batch context: an AgencyBillBatchPayment flag, batch total, balance,
' statement date, accounting batch id and adjustment type id; the response returns a single
' success flag. The wire names PayQueueRecords, AgencyBillBatchPayment, BatchTotal, Balance and
' StatementDate are the same as in the PostPolicyPayments request.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects

Namespace AccountingService.ProcessAgencyBillBatchPaymentAdjustment

''' <summary>
''' KnownType registers PayQueue with the serializer for this contract so the records in
''' PayQueueRecords can be read and written.
''' </summary>
<DataContract()> _
<KnownType(GetType(PayQueue))> _
Public Class RequestData
    Inherits RequestDataBase

    <DataMember(EmitDefaultValue:=False, Name:="PayQueueRecords")> Private m_PayQueueRecords As InsCollection(Of PayQueue)
    ''' <summary>
    ''' The fully qualified names here denote the same InsCollection of PayQueue as the field type,
    ''' so the property and field agree.
    ''' </summary>
    Public Property PayQueueRecords() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue)
        Get
            Return m_PayQueueRecords
        End Get
        Set(ByVal value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Accounting.PayQueue))
            m_PayQueueRecords = value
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
    ''' DateTime and Date are the same type in Visual Basic; an unset value stays at its default and
    ''' is not emitted.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="StatementDate")> Private m_StatementDate As DateTime
    Public Property StatementDate() As DateTime
        Get
            Return m_StatementDate
        End Get
        Set(ByVal value As DateTime)
            m_StatementDate = value
        End Set
    End Property

    ''' <summary>
    ''' With EmitDefaultValue off, 0 is not written and reads back as 0, so a receiver cannot tell
    ''' an unset id from zero.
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

    ''' <summary>
    ''' The same zero rule applies: an AgencyBillAdjustmentTypeId of 0 is omitted from the message.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyBillAdjustmentTypeId")> Private m_AgencyBillAdjustmentTypeId As Integer
    Public Property AgencyBillAdjustmentTypeId() As Integer
        Get
            Return m_AgencyBillAdjustmentTypeId
        End Get
        Set(ByVal value As Integer)
            m_AgencyBillAdjustmentTypeId = value
        End Set
    End Property

    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

    End Sub
End Class

<DataContract()> _
Public Class ResponseData
    Inherits ResponseDataBase

    ''' <summary>
    ''' False is omitted, so the response carries this element only when it is True.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> Private m_OperationSuccessful As Boolean
    Public Property OperationSuccessful() As Boolean
        Get
            Return m_OperationSuccessful
        End Get
        Set(ByVal value As Boolean)
            m_OperationSuccessful = value
        End Set
    End Property

End Class

<MessageContract(WrapperName:="ProcessAgencyBillBatchPaymentAdjustment.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="ProcessAgencyBillBatchPaymentAdjustment.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)

End Class
End Namespace
