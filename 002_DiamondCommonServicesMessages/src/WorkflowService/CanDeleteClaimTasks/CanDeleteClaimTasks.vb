' Defines the contracts for asking whether claim tasks may be deleted. The request adds no members
' to RequestDataBase, and the response returns only AllowDeletion.
Namespace WorkflowService.CanDeleteClaimTasks
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        Public Sub New()
            MyBase.New()
        End Sub

    End Class


    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a False flag is not sent. A response without the element
        ''' reads as False, which means deletion is not allowed.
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
    ''' The wrapper names CanDeleteClaimTasks.Request and CanDeleteClaimTasks.Response identify
    ''' these messages.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="CanDeleteClaimTasks.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="CanDeleteClaimTasks.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace
