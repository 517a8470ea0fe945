' Messages for saving a workflow queue. RequestData carries a WorkflowQueue object and
' ResponseData returns a Boolean result. Both are wrapped under the "SaveQueue" element names.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveQueue

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

        ''' <summary>
        ''' Initialized to a new WorkflowQueue for the sender. On the receiving side the serializer
        ''' skips this initializer, so the field is Nothing if the sender cleared it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueue", EmitDefaultValue:=False)>
        Protected m_WorkflowQueue As New WorkflowQueue
        Public Property WorkflowQueue As WorkflowQueue
            Get
                Return Me.m_WorkflowQueue
            End Get
            Set(value As WorkflowQueue)
                Me.m_WorkflowQueue = value
            End Set
        End Property


    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Serialized under the element name "WorkflowQueue" even though the property is
        ''' WorkflowQueue1. A client reading this response must look for that element name to get
        ''' the Boolean, and False is omitted.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueue", EmitDefaultValue:=False)>
        Protected m_WorkflowQueue1 As Boolean
        Public Property WorkflowQueue1 As Boolean
            Get
                Return Me.m_WorkflowQueue1
            End Get
            Set(value As Boolean)
                Me.m_WorkflowQueue1 = value
            End Set
        End Property

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
