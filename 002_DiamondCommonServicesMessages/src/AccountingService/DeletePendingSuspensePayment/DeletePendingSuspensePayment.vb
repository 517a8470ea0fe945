' Describes the delete-pending-suspense-payment call. RequestData identifies the suspended cash
' entry by three integers: the suspense account id, the suspended cash record id and its status
' id. Request wraps that data for WCF. The reply is Response holding ResponseData, whose only
' member is a flag sent under the wire name Success rather than the OperationSuccessful used by
' the neighbouring delete messages.
Imports System.Runtime.Serialization

Namespace AccountingService.DeletePendingSuspensePayment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False, Name:="SuspenseAccountId")> _
        Private m_SuspenseAccountId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="AccountingSuspendedCashId")> _
         Private m_AccountingSuspendedCashId As Integer

        ''' <summary>
        ''' Each of the three ids is dropped from the message when it is 0, and the service reads 0
        ''' for it in that case. Sending 0 and not setting the id are therefore the same to the
        ''' receiver.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingSuspendedCashStatusId")> _
         Private m_AccountingSuspendedCashStatusId As Integer
        Public Sub New()

        End Sub

        Public Property SuspenseAccountId() As Integer
            Get
                Return m_SuspenseAccountId
            End Get
            Set(ByVal value As Integer)
                m_SuspenseAccountId = value
            End Set
        End Property
        Public Property AccountingSuspendedCashId() As Integer
            Get
                Return m_AccountingSuspendedCashId
            End Get
            Set(ByVal value As Integer)
                m_AccountingSuspendedCashId = value
            End Set
        End Property
        Public Property AccountingSuspendedCashStatusId() As Integer
            Get
                Return m_AccountingSuspendedCashStatusId
            End Get
            Set(ByVal value As Integer)
                m_AccountingSuspendedCashStatusId = value
            End Set
        End Property
    End Class
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Clients bind to the element name Success. Changing it to match the other responses would
        ''' change the contract for any caller already reading Success.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")> _
        Private m_Success As Boolean

        Public Sub New()

        End Sub

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePendingSuspensePayment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeletePendingSuspensePayment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
