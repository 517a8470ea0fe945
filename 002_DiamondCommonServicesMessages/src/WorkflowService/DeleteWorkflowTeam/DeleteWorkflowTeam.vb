' Message contracts for deleting a workflow team by its id. RequestData carries WorkflowTeamId
' inside the generic Request envelope, and the Response wraps a ResponseData that declares no
' fields of its own.
Namespace WorkflowService.DeleteWorkflowTeam

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' With EmitDefaultValue False, a team id of 0 is not written and the receiver reads 0. The
        ''' serializer sets the private field directly, not through the property.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTeamId", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowTeamId As Integer = Nothing
        Public Property WorkflowTeamId() As Integer
            Get
                Return m_WorkflowTeamId
            End Get
            Set(value As Integer)
                m_WorkflowTeamId = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteWorkflowTeam.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="DeleteWorkflowTeam.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
