' Defines the BypassFormTask messages. The request identifies a workflow and a form together with
' a claim control id and claimant, feature and transaction numbers, and the response returns an
' IsBypassable flag and a NoteText string. Each data class is tied to the generic RequestBase or
' ResponseBase by a message contract whose wrapper name labels the message body.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.BypassFormTask

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        ''' <summary>
        ''' Every id and number here is an Integer with EmitDefaultValue False, so any that is 0 is
        ''' left out of the request and the receiver sees 0 for it; a caller that leaves a claim
        ''' field at 0 sends nothing for it.
        ''' </summary>
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer
        <DataMember(Name:="FormId", EmitDefaultValue:=False)> Private m_FormId As Integer
        ''' <summary>
        ''' ClaimControlId, ClaimantNum, ClaimFeatureNum and ClaimTransactionNum are sent as four
        ''' separate members, and the class does not check that they belong together.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)> Private m_ClaimTransactionNum As Integer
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

        Public Property FormId() As Integer
            Get
                Return Me.m_FormId
            End Get
            Set(value As Integer)
                Me.m_FormId = value
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum() As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                Me.m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimTransactionNum() As Integer
            Get
                Return Me.m_ClaimTransactionNum
            End Get
            Set(value As Integer)
                Me.m_ClaimTransactionNum = value
            End Set
        End Property
#End Region 'Property Interfaces

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Instance Variables"

        ''' <summary>
        ''' A False IsBypassable is omitted and arrives as False, so a reply without this member
        ''' reads the same as an explicit False.
        ''' </summary>
        <DataMember(Name:="IsBypassable", EmitDefaultValue:=False)> Private m_IsBypassable As Boolean
        ''' <summary>
        ''' Unlike Remarks in the transfer messages, NoteText has no serialization callbacks: a
        ''' Nothing value is omitted and stays Nothing on the receiver, while an empty string is
        ''' still written.
        ''' </summary>
        <DataMember(Name:="NoteText", EmitDefaultValue:=False)> Private m_NoteText As String

#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property IsBypassable() As Boolean
            Get
                Return Me.m_IsBypassable
            End Get
            Set(value As Boolean)
                Me.m_IsBypassable = value
            End Set
        End Property

        Public Property NoteText() As String
            Get
                Return Me.m_NoteText
            End Get
            Set(value As String)
                Me.m_NoteText = value
            End Set
        End Property

#End Region 'Property Interfaces

    End Class

    <MessageContract(WrapperName:="BypassFormTask.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="BypassFormTask.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
