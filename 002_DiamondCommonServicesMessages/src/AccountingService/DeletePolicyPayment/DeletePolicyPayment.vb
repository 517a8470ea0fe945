' Defines the delete-policy-payment messages. RequestData points at a pay queue entry by
' AccountingPayQueueId and carries a NameId and an AddressId alongside it. Request is the WCF
' message contract that wraps this data. Response wraps ResponseData, which reports the outcome in
' OperationSuccessful.
Imports System.Runtime.Serialization

Namespace AccountingService.DeletePolicyPayment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        <DataMember(EmitDefaultValue:=False, Name:="AccountingPayQueueId")> _
        Private m_AccountingPayQueueId As Integer

        <DataMember(EmitDefaultValue:=False, Name:="NameId")> _
        Private m_NameId As Integer

        ''' <summary>
        ''' As with the other two ids, 0 is omitted from the message and reads back as 0. An unset
        ''' NameId or AddressId therefore reaches the service as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="AddressId")> _
        Private m_AddressId As Integer

        Public Sub New()

        End Sub

        Public Property AccountingPayQueueId() As Integer
            Get
                Return m_AccountingPayQueueId
            End Get
            Set(ByVal value As Integer)
                m_AccountingPayQueueId = value
            End Set
        End Property

        Public Property NameId() As Integer
            Get
                Return m_NameId
            End Get
            Set(ByVal value As Integer)
                m_NameId = value
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return m_AddressId
            End Get
            Set(ByVal value As Integer)
                m_AddressId = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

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

    <System.ServiceModel.MessageContract(WrapperName:="DeletePolicyPayment.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)


        Public Sub New()
        End Sub

    End Class

    ''' <summary>
    ''' The WrapperName values of Request and Response name the wrapper elements of the SOAP bodies.
    ''' Changing either one changes the message shape that clients see.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="DeletePolicyPayment.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


        Public Sub New()
        End Sub

    End Class

End Namespace
