' Request and response contracts for deleting a workflow queue, where the caller sends the full
' WorkflowQueue object inside RequestData. ResponseData declares no members beyond its base class,
' so any result travels in whatever ResponseDataBase carries. Both are wrapped as
' "DeleteWorkflowQueue.Request" and "DeleteWorkflowQueue.Response".
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.DeleteWorkflowQueue

    ''' <summary>
    ''' KnownType registers WorkflowQueue with the serializer for this contract, so it can resolve
    ''' that type by name when reading the payload.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.WorkflowQueue))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Public Properties"
        ''' <summary>
        ''' The field is Protected, so derived message classes can set it directly and bypass the
        ''' property. A Nothing queue is not serialized.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueue", EmitDefaultValue:=False)>
        Protected m_WorkflowQueue As Diamond.Common.Objects.Administration.WorkflowQueue
        Public Property WorkflowQueue As Diamond.Common.Objects.Administration.WorkflowQueue
            Get
                Return Me.m_WorkflowQueue
            End Get
            Set(value As Diamond.Common.Objects.Administration.WorkflowQueue)
                Me.m_WorkflowQueue = value
            End Set
        End Property
#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteWorkflowQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="DeleteWorkflowQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
