' Describes the import-lockbox-payment call. The request names a lockbox by its integer id, and
' the response returns an OperationSuccessful flag. Each data class is wrapped by its own WCF
' message contract class.
Imports System.Runtime.Serialization

Namespace AccountingService.ImportLockboxPayment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Sent as AccountingLockboxId, the same wire name the delete-lockbox-batch request uses. A
        ''' value of 0 is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AccountingLockboxId")> _
        Private m_AccountingLockboxId As Integer

        Public Sub New()

        End Sub

        Public Property AccountingLockboxId() As Integer
            Get
                Return m_AccountingLockboxId
            End Get
            Set(value As Integer)
                m_AccountingLockboxId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Only True travels on the wire. When False is omitted, the receiver's field stays at its
        ''' default, False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="OperationSuccessful")> _
        Private m_OperationSuccessful As Boolean

        Public Sub New()

        End Sub

        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(ByVal value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ImportLockboxPayment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="ImportLockboxPayment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
