' Defines the request and response data contracts for adding workflow queues to a security group.
' Queue ids are passed as plain integers, and the response returns a Boolean result.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.AddWorkflowQueuesToSecurityGroup
  <DataContract()> _
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(EmitDefaultValue:=False)> _
    Public Property SecurityGroupId() As Integer
    ''' <summary>
    ''' This property has no initializer, so it is Nothing until assigned. A Nothing collection is
    ''' left out of the message rather than sent empty.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False)> _
    Public Property WorkflowQueueIdentifiers() As Collections.ObjectModel.Collection(Of Integer)
  End Class

  <DataContract()> _
  Public Class ResponseData
    Inherits ResponseDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(EmitDefaultValue:=False)> _
    Public Property Result() As Boolean
  End Class

  <MessageContract(WrapperName:="AddWorkflowQueuesToSecurityGroup.Request")> _
  Public Class Request
    Inherits RequestBase(Of RequestData)

  End Class

  <MessageContract(WrapperName:="AddWorkflowQueuesToSecurityGroup.Response")> _
  Public Class Response
    Inherits ResponseBase(Of ResponseData)

  End Class
End Namespace
