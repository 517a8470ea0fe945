' Defines the SetUrgent messages: the request names one workflow by id and the response returns a
' Success flag, each wrapped in a message contract named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SetUrgent

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' A WorkflowId of 0 is omitted from the message, since EmitDefaultValue is False, and
        ''' reads back as 0 on the receiving side.
        ''' </summary>
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer
#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property WorkflowId() As Integer
            Get
                Return Me.m_WorkflowId
            End Get
            Set(value As Integer)
                Me.m_WorkflowId = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Instance Variables"

        ''' <summary>
        ''' Only True is written; a False result, like a missing member, deserializes to False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <MessageContract(WrapperName:="SetUrgent.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SetUrgent.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
