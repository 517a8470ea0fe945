' Declares the request data for loading the workflow queue links of a security group. A group id
' of 0 is left out of the message.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports Diamond.Common.Objects.Policy

Namespace AdministrationService.LoadSecurityGroupWorkflowQueueLinks
  <DataContract()>
  Public Class RequestData
    Inherits RequestDataBase

    Public Sub New()
      ' Initializations
    End Sub

    <DataMember(EmitDefaultValue:=False)>
    Public Property SecurityGroupId() As Integer
  End Class

End Namespace
