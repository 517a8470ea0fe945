' Defines the messages for updating which workflow types apply at claim closure. The request
' passes the workflow type ids packed into one string, and the response adds no fields to its
' base.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.UpdateWorkflowTypeForClaimClosure

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing value is omitted from the message, while an empty string is still written.
        ''' </summary>
        <DataMember(Name:="WorkflowTypeIds", EmitDefaultValue:=False)>
        Private m_WorkflowTypeIds As String

#Region "Public Properties"

        Public Property WorkflowTypeIds As String
            Get
                Return m_WorkflowTypeIds
            End Get
            Set(value As String)
                m_WorkflowTypeIds = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()>
    Public Class ResponseData : Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="UpdateWorkflowTypeForClaimClosure.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="UpdateWorkflowTypeForClaimClosure.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
