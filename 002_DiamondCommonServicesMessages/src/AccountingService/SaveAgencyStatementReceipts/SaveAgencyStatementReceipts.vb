' Defines the messages for saving agency statement receipts. RequestData carries one AgencyReceipt
' with the activity id, balance, statement accounting date, bill method id and accounting batch id
' it applies to. ResponseData returns a success flag and an AgencyReceipt. Request and Response
' tie those payloads to the generic message bases. Fields are serialized directly with
' EmitDefaultValue off, so zero ids, a zero balance, an unset date and Nothing receipts are
' omitted and arrive as their defaults.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.SaveAgencyStatementReceipts

    <DataContract()> _
    <KnownType(GetType(Objects.Accounting.AgencyReceipt))> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyReceipt", EmitDefaultValue:=False)>
        Private m_AgencyReceipt As Objects.Accounting.AgencyReceipt
        ''' <summary>
        ''' This getter does no lazy creation: the receipt stays Nothing until it is set, and a
        ''' missing element deserializes as Nothing.
        ''' </summary>
        Public Property AgencyReceipt As Objects.Accounting.AgencyReceipt
            Get
                Return Me.m_AgencyReceipt
            End Get
            Set(value As Objects.Accounting.AgencyReceipt)
                Me.m_AgencyReceipt = value
            End Set
        End Property

        <DataMember(Name:="AgencyActivityId", EmitDefaultValue:=False)>
        Private m_AgencyActivityId As Int32
        Public Property AgencyActivityId As Int32
            Get
                Return Me.m_AgencyActivityId
            End Get
            Set(value As Int32)
                Me.m_AgencyActivityId = value
            End Set
        End Property

        ''' <summary>
        ''' A Balance of exactly 0D is the Decimal default and is not written. The receiver
        ''' therefore cannot tell a zero balance from one never set, since both read as 0.
        ''' </summary>
        <DataMember(Name:="Balance", EmitDefaultValue:=False)>
        Private m_Balance As Decimal
        Public Property Balance As Decimal
            Get
                Return Me.m_Balance
            End Get
            Set(value As Decimal)
                Me.m_Balance = value
            End Set
        End Property

        ''' <summary>
        ''' An unassigned Date holds the default Date value, which is left out of the message and
        ''' read back as that same value.
        ''' </summary>
        <DataMember(Name:="StatementAccountingDate", EmitDefaultValue:=False)>
        Private m_StatementAccountingDate As Date
        Public Property StatementAccountingDate As Date
            Get
                Return Me.m_StatementAccountingDate
            End Get
            Set(value As Date)
                Me.m_StatementAccountingDate = value
            End Set
        End Property

        <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
        Private m_BillMethodId As Int32
        Public Property BillMethodId As Int32
            Get
                Return Me.m_BillMethodId
            End Get
            Set(value As Int32)
                Me.m_BillMethodId = value
            End Set
        End Property

        <DataMember(Name:="AccountingBatchId", EmitDefaultValue:=False)>
        Private m_AccountingBatchId As Int32
        Public Property AccountingBatchId As Int32
            Get
                Return Me.m_AccountingBatchId
            End Get
            Set(value As Int32)
                Me.m_AccountingBatchId = value
            End Set
        End Property

    End Class

    <DataContract()> _
    <KnownType(GetType(Objects.Accounting.AgencyReceipt))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The response also carries an AgencyReceipt, so the class repeats the KnownType
        ''' registration for that type.
        ''' </summary>
        <DataMember(Name:="AgencyReceipt", EmitDefaultValue:=False)>
        Private m_AgencyReceipt As Objects.Accounting.AgencyReceipt
        Public Property AgencyReceipt As Objects.Accounting.AgencyReceipt
            Get
                Return Me.m_AgencyReceipt
            End Get
            Set(value As Objects.Accounting.AgencyReceipt)
                Me.m_AgencyReceipt = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper elements are named SaveAgencyBillReceipts rather than after this namespace, so
    ''' both ends must agree on those exact names.
    ''' </summary>
    <MessageContract(WrapperName:="SaveAgencyBillReceipts.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAgencyBillReceipts.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
