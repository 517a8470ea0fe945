' Defines the TransferTask messages. The request carries a workflow id, new and current user ids,
' remarks, urgent and mandatory flags, a due date, review days, and both the obsolete
' IsAutomaticTransaction flag and WorkflowTransferTypeId; the response returns OperationSuccessful
' and a WorkflowId. Serialization callbacks keep blank Remarks off the wire and leave the field
' non-Nothing in memory, while the constructor and a field initializer give ReviewDays and the
' transfer type non-zero starting values. Request and Response bind the data classes to the
' generic bases under wrappers named after the operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Workflow
Imports Diamond.Common.Objects

Namespace WorkflowService.TransferTask

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Instance Variables"

        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> Private m_WorkflowId As Integer
        <DataMember(Name:="NewUsersId", EmitDefaultValue:=False)> Private m_NewUsersId As Integer
        <DataMember(Name:="CurrentUsersId", EmitDefaultValue:=False)> Private m_CurrentUsersId As Integer
        ''' <summary>
        ''' The callbacks below keep blank text from being sent and leave the field String.Empty
        ''' instead of Nothing after either serialization pass.
        ''' </summary>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)> Private m_Remarks As String
        <DataMember(Name:="Urgent", EmitDefaultValue:=False)> Private m_Urgent As Boolean
        <DataMember(Name:="Mandatory", EmitDefaultValue:=False)> Private m_Mandatory As Boolean
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> Private m_DueDate As InsDateTime
        <DataMember(Name:="ReviewDays", EmitDefaultValue:=False)> Private m_ReviewDays As Integer
        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> Private m_IsAutomaticTransaction As Boolean
        ''' <summary>
        ''' The initializer sets Standard for objects built with New. The data contract serializer
        ''' does not run initializers when reading, so a received request holds the value that was
        ''' sent, or the enum's zero value if the member was omitted for holding that zero value.
        ''' </summary>
        <DataMember(Name:="WorkflowTransferTypeId", EmitDefaultValue:=False)> Private m_WorkflowTransferTypeId As WorkflowTransferType = WorkflowTransferType.Standard

#End Region 'Instance Variables

#Region "Constructors"
        ''' <summary>
        ''' ReviewDays starts at -1, which is not the Integer default and so is written explicitly;
        ''' a caller that sets 0 has it omitted, and the receiver reads 0, keeping the two values
        ''' distinct.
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

#Region "9.06 - q181"
        ''' <summary>
        ''' The Obsolete attribute gives callers a compiler warning, but the member is still a
        ''' DataMember and is serialized independently of WorkflowTransferTypeId; the class does not
        ''' keep the two consistent.
        ''' </summary>
        <Obsolete("The WorkflowTransferTypeId should be used instead. This property will be removed from the system in a future release.")>
        Public Property IsAutomaticTransaction() As Boolean
            Get
                Return Me.m_IsAutomaticTransaction
            End Get
            Set(value As Boolean)
                Me.m_IsAutomaticTransaction = value
            End Set
        End Property

        Public Property WorkflowTransferTypeId() As WorkflowTransferType
            Get
                Return Me.m_WorkflowTransferTypeId
            End Get
            Set(value As WorkflowTransferType)
                Me.m_WorkflowTransferTypeId = value
            End Set
        End Property
#End Region

#End Region 'Property Interfaces


#Region "Serialization Handling"
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Before writing, an empty or whitespace-only Remarks such as "  " becomes Nothing, so
            ' EmitDefaultValue False drops the member from the message.
            If String.IsNullOrWhiteSpace(value:=m_Remarks) Then
                m_Remarks = Nothing
            End If
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' After writing, the sender's Remarks is set back to String.Empty when it is Nothing,
            ' so blank or Nothing input is left as "" and does not return to its original value.
            If m_Remarks Is Nothing Then
                m_Remarks = String.Empty
            End If
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' After reading, a message that had no Remarks member yields String.Empty instead of
            ' Nothing.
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
        ''' OperationSuccessful False and WorkflowId 0 are omitted from the reply and deserialize
        ''' back to False and 0.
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

    <MessageContract(WrapperName:="TransferTask.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="TransferTask.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
