' Defines the messages for saving agency payments: the request carries one AgencyPayQueue object,
' registered as a known type, and the response returns one OperationSuccessful flag. Request and
' Response wrap them in message contracts with fixed wrapper names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Accounting
Imports System.ServiceModel

Namespace AccountingService.SaveAgencyPayments
<DataContract()> _
<KnownType(GetType(AgencyPayQueue))> _
Public Class RequestData
    Inherits RequestDataBase

    ''' <summary>
    ''' A single object here, unlike the collection of AgencyPayQueue in the PostAgencyPayments
    ''' request; a Nothing value is omitted from the message.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyPayQueue")> Private m_AgencyPayQueue As AgencyPayQueue
    Public Property AgencyPayQueue() As AgencyPayQueue
        Get
            Return m_AgencyPayQueue
        End Get
        Set(ByVal value As AgencyPayQueue)
            m_AgencyPayQueue = value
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


End Class

<MessageContract(WrapperName:="SaveAgencyPayments.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

<MessageContract(WrapperName:="SaveAgencyPayments.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
