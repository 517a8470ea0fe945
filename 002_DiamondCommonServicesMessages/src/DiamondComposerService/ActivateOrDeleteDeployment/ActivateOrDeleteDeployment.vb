' Defines the message pair for activating or deleting a deployment. The request names the
' customer, deployment, product type version and description, plus a Delete flag that selects
' between the two actions, and the response returns Success.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.ActivateOrDeleteDeployment

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a zero id, a False Delete and a Nothing Description are all
        ''' left out; the receiver then sees the same defaults, so omitting Delete is the same as
        ''' sending False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)> Public Property [CustomerId] As Short
        <DataMember(EmitDefaultValue:=False)> Public Property [DeploymentId] As Integer
        <DataMember(EmitDefaultValue:=False)> Public Property [Delete] As Boolean
        <DataMember(EmitDefaultValue:=False)> Public Property [Description] As String
        <DataMember(EmitDefaultValue:=False)> Public Property [ProductTypeVersionId] As Integer
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean
    End Class

    <MessageContract(WrapperName:="ActivateOrDeleteDeployment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ActivateOrDeleteDeployment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
