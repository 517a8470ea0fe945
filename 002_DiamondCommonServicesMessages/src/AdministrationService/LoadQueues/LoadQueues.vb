' Messages for loading workflow queues. The request carries no fields of its own, and the response
' returns the queues in an InsCollection of WorkflowQueue. Request and Response wrap these under
' the "LoadQueues" element names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadQueues

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.WorkflowQueue))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

    End Class


    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Starts as an empty collection on the sending side, and an empty collection is still
        ''' written. The serializer skips field initializers when it builds the object while
        ''' reading. So if the sender set this to Nothing, the element is omitted and the receiver
        ''' gets Nothing, not an empty collection.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueue", EmitDefaultValue:=False)>
        Protected m_WorkflowQueue As New InsCollection(Of WorkflowQueue)
        Public Property WorkflowQueue As InsCollection(Of WorkflowQueue)
            Get
                Return Me.m_WorkflowQueue
            End Get
            Set(value As InsCollection(Of WorkflowQueue))
                Me.m_WorkflowQueue = value
            End Set
        End Property

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadQueues.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadQueues.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
