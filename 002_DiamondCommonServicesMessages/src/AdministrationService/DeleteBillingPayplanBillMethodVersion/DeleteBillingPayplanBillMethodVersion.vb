' Defines the message for a delete keyed by a BillingPayplanId and a BillMethodVersionId, together
' with a response that reports success. Unlike the bank account messages, these IDs are Integer,
' so a caller holding Long IDs must narrow them before sending.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteBillingPayplanBillMethodVersion

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' The field is Integer rather than Long, so a Long ID above Integer.MaxValue cannot be
        ''' carried in this message. A value of 0 is omitted from the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)> _
        Private m_BillingPayplanId As Integer
        Public Property BillingPayplanId() As Integer
            Get
                Return m_BillingPayplanId
            End Get
            Set(ByVal value As Integer)
                m_BillingPayplanId = value
            End Set
        End Property

        <DataMember(Name:="BillMethodVersionId", EmitDefaultValue:=False)> _
        Private m_BillMethodVersionId As Integer
        Public Property BillMethodVersionId() As Integer
            Get
                Return m_BillMethodVersionId
            End Get
            Set(ByVal value As Integer)
                m_BillMethodVersionId = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False outcome is not written to the message. Missing members keep their default, so
        ''' the caller still reads False.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        Public Sub New()
            MyBase.new()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBillingPayplanBillMethodVersion.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteBillingPayplanBillMethodVersion.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
