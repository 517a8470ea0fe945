' Defines the TransferPolicyTask messages: the request carries a workflow id and group, new and
' current user ids, remarks, urgent, mandatory and acquire flags, a due date, review days and a
' policy image, and the response returns Success and a WorkflowId. Three serialization callbacks
' on RequestData turn a blank Remarks into Nothing just before writing, so it is left out of the
' message, then put String.Empty back on the sender after writing and on the receiver after
' reading. Any field at its type's default is omitted on the wire. Request and Response bind the
' data classes to the generic bases under wrappers named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Workflow
Imports Diamond.Common.Objects

Namespace WorkflowService.TransferPolicyTask

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer
        ''' <summary>
        ''' WorkflowGroup is an enum whose zero value is not written, so sending the zero value and
        ''' sending nothing look the same to the receiver.
        ''' </summary>
        <DataMember(Name:="WorkflowGroup", EmitDefaultValue:=False)> Private m_WorkflowGroup As WorkflowGroup
        <DataMember(Name:="NewUsersId", EmitDefaultValue:=False)> Private m_NewUsersId As Integer
        <DataMember(Name:="CurrentUsersId", EmitDefaultValue:=False)> Private m_CurrentUsersId As Integer
        ''' <summary>
        ''' Remarks is normalized by the serialization callbacks below, so it is not Nothing right
        ''' after serialization or deserialization.
        ''' </summary>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> Private m_Remarks As String
        ''' <summary>
        ''' A False Urgent, Mandatory or Acquire flag is omitted and reads back as False.
        ''' </summary>
        <DataMember(Name:="Urgent", EmitDefaultValue:=False)> Private m_Urgent As Boolean
        <DataMember(Name:="Mandatory", EmitDefaultValue:=False)> Private m_Mandatory As Boolean
        ''' <summary>
        ''' A DueDate left at its type's default is omitted from the message.
        ''' </summary>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        <DataMember(Name:="ReviewDays", EmitDefaultValue:=False)> Private m_ReviewDays As Integer
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Integer
        <DataMember(Name:="Acquire", EmitDefaultValue:=False)> Private m_Acquire As Boolean

#Region "Stopgap till all domain is ready for WorkflowTransferType"
        ''' <summary>
        ''' IsAutomaticTransaction travels as its own Boolean member; nothing in this class derives
        ''' it from or ties it to any other field.
        ''' </summary>
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> Private m_IsAutomaticTransaction As Boolean
#End Region
#End Region 'Instance Variables

#Region "Constructors"
        ''' <summary>
        ''' ReviewDays starts at -1 instead of 0. Because -1 is not the Integer default, a request
        ''' that keeps it sends -1 explicitly, while a caller who sets 0 sends nothing, and the
        ''' receiver, whose fields are filled without running this constructor, reads 0, so the two
        ''' arrive as distinct values.
        ''' </summary>
        Public Sub New()
            Me.ReviewDays = -1
        End Sub
#End Region

#Region "Property Interfaces"
        Public Property WorkflowId() As Integer
            Get
                Return Me.m_WorkflowId
            End Get
            Set(value As Integer)
                Me.m_WorkflowId = value
            End Set
        End Property

        Public Property WorkflowGroup() As WorkflowGroup
            Get
                Return m_WorkflowGroup
            End Get
            Set(value As WorkflowGroup)
                m_WorkflowGroup = value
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

        Public Property DueDate() As InsDateTime
            Get
                Return Me.m_DueDate
            End Get
            Set(value As InsDateTime)
                Me.m_DueDate = value
            End Set
        End Property

        Public Property ReviewDays() As Integer
            Get
                Return Me.m_ReviewDays
            End Get
            Set(value As Integer)
                Me.m_ReviewDays = value
            End Set
        End Property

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

        Public Property Acquire() As Boolean
            Get
                Return Me.m_Acquire
            End Get
            Set(value As Boolean)
                Me.m_Acquire = value
            End Set
        End Property

#Region "Stopgap till all domain is ready for WorkflowTransferType"
        Public Property IsAutomaticTransaction() As Boolean
            Get
                Return Me.m_IsAutomaticTransaction
            End Get
            Set(value As Boolean)
                Me.m_IsAutomaticTransaction = value
            End Set
        End Property
#End Region
#End Region 'Property Interfaces


#Region "Serialization Handling"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs just before writing: an empty or whitespace-only Remarks, for example "   ",
            ' becomes Nothing, and because EmitDefaultValue is False the Remarks member is then
            ' left out of the message entirely.
            If String.IsNullOrWhiteSpace(value:=m_Remarks) Then
                m_Remarks = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns Nothing back into String.Empty on the sender, so a
            ' Remarks of "   " or Nothing reads as "" afterwards and keeps no trace of its
            ' original value.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A received message without Remarks leaves the field Nothing; this turns it into
            ' String.Empty, so the deserialized object holds a string.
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
        ''' A False Success or a WorkflowId of 0 is omitted from the reply and arrives as False or
        ''' 0.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer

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

    <MessageContract(WrapperName:="TransferPolicyTask.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TransferPolicyTask.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
