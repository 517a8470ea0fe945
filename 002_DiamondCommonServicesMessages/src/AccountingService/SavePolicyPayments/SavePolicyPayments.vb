' Defines the messages for saving policy payments: the request carries a collection of PayQueue
' records and an agency id, and the response returns a success flag and a collection of imported
' PayQueue records. Request and Response wrap them in message contracts with fixed wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.SavePolicyPayments
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Returned as stored, so it is Nothing until assigned or deserialized with content; a
        ''' Nothing collection is not written.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="PayQueue")> Private m_PayQueue As InsCollection(Of PayQueue)
        Public Property PayQueue() As InsCollection(Of PayQueue)
            Get
                Return m_PayQueue
            End Get
            Set(ByVal value As InsCollection(Of PayQueue))
                m_PayQueue = value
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
        ''' Separate from the request's PayQueue collection; it is Nothing, and left off the wire,
        ''' until the response assigns it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="ImportedPayQueues")> Private m_ImportedPayQueues As InsCollection(Of PayQueue)
        Public Property ImportedPayQueues() As InsCollection(Of PayQueue)
            Get
                Return m_ImportedPayQueues
            End Get
            Set(ByVal value As InsCollection(Of PayQueue))
                m_ImportedPayQueues = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SavePolicyPayments.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SavePolicyPayments.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
