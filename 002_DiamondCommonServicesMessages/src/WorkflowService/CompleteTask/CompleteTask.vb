' Message contracts for completing a workflow task. The caller fills RequestData with the
' workflow, the acting user, an optional reason, a due date, review settings, note content and a
' rule id, and the generic Request envelope wraps it. The service answers with ResponseData
' holding OperationSuccessful and a WorkflowId. Every member is optional and is left out of the
' message when it holds its type's default.
Imports Diamond.Common.Objects

Namespace WorkflowService.CompleteTask

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
            ' This gives ReviewDays -1 in a request built in code, instead of the 0 the field
            ' would otherwise hold. Because -1 is not a default value, it is written to the
            ' message unless the caller changes it.
            ReviewDays = -1
        End Sub

        ''' <summary>
        ''' Each member below keeps its value in a private field that carries the DataMember
        ''' attribute, so the serializer reads and writes the field itself; the getters and setters
        ''' only pass the value through.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowId", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_WorkflowId As Integer = Nothing
        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(value As Integer)
                m_WorkflowId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="CurrentUsersId", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_CurrentUsersId As Integer = Nothing
        Public Property CurrentUsersId() As Integer
            Get
                Return m_CurrentUsersId
            End Get
            Set(value As Integer)
                m_CurrentUsersId = value
            End Set
        End Property

        ''' <summary>
        ''' NAReason, NoteTitle and NoteText start as Nothing, and a Nothing string is not written,
        ''' so an unset note part reaches the receiver as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="NAReason", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_NAReason As String = Nothing
        Public Property NAReason() As String
            Get
                Return m_NAReason
            End Get
            Set(value As String)
                m_NAReason = value
            End Set
        End Property

        ''' <summary>
        ''' If DueDate is never set, it is left out of the message and comes back as the InsDateTime
        ''' default.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="DueDate", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_DueDate As Diamond.Common.Objects.InsDateTime = Nothing
        Public Property DueDate() As Diamond.Common.Objects.InsDateTime
            Get
                Return m_DueDate
            End Get
            Set(value As Diamond.Common.Objects.InsDateTime)
                m_DueDate = value
            End Set
        End Property

        ''' <summary>
        ''' DataContractSerializer does not run the constructor when it reads a message, so the -1
        ''' from New reaches the receiver only because it is written. If a caller sets ReviewDays to
        ''' 0, the value is skipped as a default and arrives as 0, not -1.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReviewDays", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_ReviewDays As Integer = Nothing
        Public Property ReviewDays() As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(value As Integer)
                m_ReviewDays = value
            End Set
        End Property

        ''' <summary>
        ''' The Boolean flags here start as False through "= Nothing". A False value is not written,
        ''' so the receiver cannot tell an unset flag from an explicit False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="SystemGeneratedNote", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_SystemGeneratedNote As Boolean = Nothing
        Public Property SystemGeneratedNote() As Boolean
            Get
                Return m_SystemGeneratedNote
            End Get
            Set(value As Boolean)
                m_SystemGeneratedNote = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="NoteTitle", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_NoteTitle As String = Nothing
        Public Property NoteTitle() As String
            Get
                Return m_NoteTitle
            End Get
            Set(value As String)
                m_NoteTitle = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="NoteText", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_NoteText As String = Nothing
        Public Property NoteText() As String
            Get
                Return m_NoteText
            End Get
            Set(value As String)
                m_NoteText = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="SetNextReview", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_SetNextReview As Boolean = Nothing
        Public Property SetNextReview() As Boolean
            Get
                Return m_SetNextReview
            End Get
            Set(value As Boolean)
                m_SetNextReview = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="RuleId", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_RuleId As Integer = Nothing
        Public Property RuleId() As Integer
            Get
                Return m_RuleId
            End Get
            Set(value As Integer)
                m_RuleId = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A False OperationSuccessful is omitted, so the caller sees False both when the service
        ''' reports failure and when it never sets the flag.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OperationSuccessful", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_OperationSuccessful As Boolean = Nothing
        Public Property OperationSuccessful() As Boolean
            Get
                Return m_OperationSuccessful
            End Get
            Set(value As Boolean)
                m_OperationSuccessful = value
            End Set
        End Property

        ''' <summary>
        ''' This WorkflowId is a separate member from the request's WorkflowId, and a value of 0 is
        ''' not written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowId", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_WorkflowId As Integer = Nothing
        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(value As Integer)
                m_WorkflowId = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names fix the SOAP body element names, so clients depend on these strings
    ''' staying as written.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CompleteTask.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CompleteTask.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
