' Message contracts for saving a batch of workflow types. RequestData carries an InsCollection of
' WorkflowType items from the static data objects, and the response declares no fields of its own.
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace WorkflowService.SaveWorkflowTypes

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Unlike the getter in LoadWorkflowSubTypes, this getter creates nothing, so an unset list
        ''' reads as Nothing and is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowTypes", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_WorkflowTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.WorkflowType)
        Public Property WorkflowTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.WorkflowType)
            Get
                Return m_WorkflowTypes
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.StaticDataManager.Objects.SystemData.WorkflowType))
                m_WorkflowTypes = value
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

    ''' <summary>
    ''' The wrapper names are spelled SaveWorkflowTypess with a doubled s. Clients match on this
    ''' exact string, so editing it changes the message contract.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowTypess.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowTypess.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
