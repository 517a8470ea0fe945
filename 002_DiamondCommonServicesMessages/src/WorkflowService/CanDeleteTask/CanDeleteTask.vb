' Defines the contracts for asking whether a single workflow task may be deleted. The request
' carries a WorkflowId, and the response returns AllowDeletion.
Namespace WorkflowService.CanDeleteTask
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A WorkflowId of 0 is not serialized and arrives as 0, so 0 cannot be told apart from an
        ''' unset id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Private m_WorkflowId As Integer

        Public Property WorkflowId() As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(ByVal Value As Integer)
                m_WorkflowId = Value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

    End Class


    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted from the payload, and a missing element reads as False, so the default
        ''' answer is that deletion is not allowed.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AllowDeletion", EmitDefaultValue:=False)> _
        Private m_AllowDeletion As Boolean
        Public Property AllowDeletion() As Boolean
            Get
                Return Me.m_AllowDeletion
            End Get
            Set(ByVal value As Boolean)
                Me.m_AllowDeletion = value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' The wrapper names use the CanDeleteTask prefix, matching the namespace.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="CanDeleteTask.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="CanDeleteTask.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
