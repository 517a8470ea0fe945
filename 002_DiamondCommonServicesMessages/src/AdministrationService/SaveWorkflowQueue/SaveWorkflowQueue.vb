' Messages for saving a workflow queue. RequestData carries a WorkflowQueue object, and
' ResponseData declares no members beyond ResponseDataBase. Both are wrapped under the
' "SaveWorkflowQueue" element names.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveWorkflowQueue

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Constructors"
#End Region
#Region "Public Properties"

        ''' <summary>
        ''' Has no initializer, so it stays Nothing until a caller assigns a queue, and a Nothing
        ''' queue is left out of the message. Protected access lets derived classes reach the field
        ''' directly.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowQueue", EmitDefaultValue:=False)>
        Protected m_WorkflowQueue As WorkflowQueue
        Public Property WorkflowQueue As WorkflowQueue
            Get
                Return Me.m_WorkflowQueue
            End Get
            Set(value As WorkflowQueue)
                Me.m_WorkflowQueue = value
            End Set
        End Property

#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Constructors"

#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveWorkflowQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region "Constructors"
#End Region

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveWorkflowQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region "Constructors"
#End Region

    End Class

End Namespace
