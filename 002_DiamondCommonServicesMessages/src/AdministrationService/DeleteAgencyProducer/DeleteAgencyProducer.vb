' Carries a delete request for one agency producer, identified by a Long ID, and returns whether
' the operation succeeded. The generic argument of RequestBase and ResponseBase pairs each message
' class with its data class. Client and service must agree on the MessageContract wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Messages

Namespace AdministrationService.DeleteAgencyProducer

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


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

        Public Sub New()
            MyBase.new()
        End Sub


    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Default values are not emitted, so a False result produces no OperationSuccessful
        ''' element at all. The receiving side reads that absence as False.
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

    <MessageContract(WrapperName:="DeleteAgencyProducer.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)
        Sub New()
            MyBase.New()
        End Sub
    End Class

    <MessageContract(WrapperName:="DeleteAgencyProducer.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.new()
        End Sub
    End Class
End Namespace
