' Defines the TransferTaskToAgencyQueue messages. The request names a policy image, a workflow, an
' agency and a WorkflowQueueType along with new and current user ids, remarks, and urgent,
' mandatory and automatic-transaction flags; the response returns OperationSuccessful and a
' WorkflowId. As in the other transfer requests, three serialization callbacks drop blank Remarks
' from the written message and leave the field String.Empty instead of Nothing after each pass.
' Request and Response bind the data classes to the generic bases under wrappers named after the
' operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Workflow

Namespace WorkflowService.TransferTaskToAgencyQueue

    <DataContract()>
    <KnownType(GetType(WorkflowQueueType))>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"

        ''' <summary>
        ''' PolicyId and PolicyImageNum are separate members; a 0 in either is omitted from the
        ''' message and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Private m_AgencyId As Integer
        ''' <summary>
        ''' The queue type is an enum whose zero value is not written, so the receiver cannot tell
        ''' it apart from an omitted value.
        ''' </summary>
        <DataMember(Name:="WorkflowQueueTypeId", EmitDefaultValue:=False)> Private m_WorkflowQueueTypeId As WorkflowQueueType
        ''' <summary>
        ''' NewUsersId and CurrentUsersId are plain Integers, and the class does not check that they
        ''' differ or are non-zero.
        ''' </summary>
        <DataMember(Name:="NewUsersId", EmitDefaultValue:=False)> Private m_NewUsersId As Integer
        <DataMember(Name:="CurrentUsersId", EmitDefaultValue:=False)> Private m_CurrentUsersId As Integer
        ''' <summary>
        ''' The callbacks below keep this field from being sent when blank and leave it non-Nothing
        ''' after each serialization pass.
        ''' </summary>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> Private m_Remarks As String
        <DataMember(Name:="Urgent", EmitDefaultValue:=False)> Private m_Urgent As Boolean
        <DataMember(Name:="Mandatory", EmitDefaultValue:=False)> Private m_Mandatory As Boolean
        ''' <summary>
        ''' Sent only when True; False is omitted and reads back as False, as with Urgent and
        ''' Mandatory.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> Private m_IsAutomaticTransaction As Boolean

#End Region 'Instance Variables

#Region "Property Interfaces"

        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(value As Integer)
                Me.m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return Me.m_PolicyImageNum
            End Get
            Set(value As Integer)
                Me.m_PolicyImageNum = value
            End Set
        End Property

        Public Property WorkflowId() As Integer
            Get
                Return Me.m_WorkflowId
            End Get
            Set(value As Integer)
                Me.m_WorkflowId = value
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return Me.m_AgencyId
            End Get
            Set(value As Integer)
                Me.m_AgencyId = value
            End Set
        End Property

        Public Property WorkflowQueueTypeId() As WorkflowQueueType
            Get
                Return Me.m_WorkflowQueueTypeId
            End Get
            Set(value As WorkflowQueueType)
                Me.m_WorkflowQueueTypeId = value
            End Set
        End Property
        Public Property NewUsersId() As Integer
            Get
                Return Me.m_NewUsersId
            End Get
            Set(value As Integer)
                Me.m_NewUsersId = value
            End Set
        End Property

        Public Property CurrentUsersId() As Integer
            Get
                Return Me.m_CurrentUsersId
            End Get
            Set(value As Integer)
                Me.m_CurrentUsersId = value
            End Set
        End Property

        Public Property Remarks() As String
            Get
                Return Me.m_Remarks
            End Get
            Set(value As String)
                Me.m_Remarks = value
            End Set
        End Property

        Public Property Urgent() As Boolean
            Get
                Return Me.m_Urgent
            End Get
            Set(value As Boolean)
                Me.m_Urgent = value
            End Set
        End Property

        Public Property Mandatory() As Boolean
            Get
                Return Me.m_Mandatory
            End Get
            Set(value As Boolean)
                Me.m_Mandatory = value
            End Set
        End Property

        Public Property IsAutomaticTransaction() As Boolean
            Get
                Return Me.m_IsAutomaticTransaction
            End Get
            Set(value As Boolean)
                Me.m_IsAutomaticTransaction = value
            End Set
        End Property

#End Region 'Property Interfaces


#Region "Serialization Handling"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Just before writing, an empty or whitespace-only Remarks, for example " ", is set to
            ' Nothing, and EmitDefaultValue False then leaves Remarks out of the message.
            If String.IsNullOrWhiteSpace(value:=m_Remarks) Then
                m_Remarks = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, Nothing is turned back into String.Empty on the sender, so an
            ' all-blank value such as " " ends up as "" and does not return to its original value.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, a missing Remarks member leaves the field Nothing, which is replaced
            ' by String.Empty so the deserialized object holds a string.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub
#End Region
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Instance Variables"

        ''' <summary>
        ''' OperationSuccessful False and WorkflowId 0 are not written, and a reply missing them
        ''' reads as False and 0.
        ''' </summary>
        <DataMember(Name:="OperationSuccessful", EmitDefaultValue:=False)> Private m_OperationSuccessful As Boolean
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer

#End Region 'Instance Variables

#Region "Property Interfaces"
        Public Property OperationSuccessful() As Boolean
            Get
                Return Me.m_OperationSuccessful
            End Get
            Set(value As Boolean)
                Me.m_OperationSuccessful = value
            End Set
        End Property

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

    <MessageContract(WrapperName:="TransferTaskToAgencyQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TransferTaskToAgencyQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
