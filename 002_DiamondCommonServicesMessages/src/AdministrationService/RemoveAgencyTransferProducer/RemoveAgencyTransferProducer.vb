' Defines the messages for removing an agency transfer producer: the request carries the
' producer's id, and the response reports whether the operation succeeded.
Imports System.ServiceModel
Imports System.Runtime.Serialization


Namespace AdministrationService.RemoveAgencyTransferProducer
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase
        ''' <summary>
        ''' The id is a 64-bit Long. An id of 0 is not sent, and the receiver reads 0.
        ''' </summary>
        <DataMember(Name:="AgencyProducerID", EmitDefaultValue:=False)> _
        Private m_AgencyProducerID As Long
        Public Property AgencyProducerID() As Long
            Get
                Return m_AgencyProducerID
            End Get
            Set(ByVal value As Long)
                m_AgencyProducerID = value
            End Set
        End Property
    End Class
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase
        ''' <summary>
        ''' A False result is left out of the message and read back as False. The caller therefore
        ''' sees no difference between a failed operation and a response that never set this flag.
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
    End Class
    <MessageContract(WrapperName:="RemoveAgencyTransferProducer.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="RemoveAgencyTransferProducer.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
