' Asks the service to process and import one received batch transmission, identified by its id,
' and returns whether that succeeded.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports System.Web.HttpUtility

Namespace ThirdPartyService.ProcessAndImportSpecificBatchTransmission
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="BatchChoicePointReceivedTransmissionId", EmitDefaultValue:=False)> Private m_BatchChoicePointReceivedTransmissionId As Integer
        Public Property BatchChoicePointReceivedTransmissionId() As Integer
            Get
                Return m_BatchChoicePointReceivedTransmissionId
            End Get
            Set(ByVal value As Integer)
                m_BatchChoicePointReceivedTransmissionId = value
            End Set
        End Property
    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Because False is never written, a missing Successful element and a reported failure look
        ''' the same to the caller; both read as False.
        ''' </summary>
        <DataMember(Name:="Successful", EmitDefaultValue:=False)> Private m_Successful As Boolean
        Public Property Successful() As Boolean
            Get
                Return m_Successful
            End Get
            Set(ByVal value As Boolean)
                m_Successful = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' These wrapper names fix the body element names and must match on both ends.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessAndImportSpecificBatchTransmission.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="ProcessAndImportSpecificBatchTransmission.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
