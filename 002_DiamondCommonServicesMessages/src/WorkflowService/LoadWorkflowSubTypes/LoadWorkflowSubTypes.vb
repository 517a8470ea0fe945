' Message contracts for loading the list of workflow subtypes. The request carries no fields of
' its own, and the response returns the subtypes as an InsCollection inside ResponseData.
Namespace WorkflowService.LoadWorkflowSubTypes

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' KnownType registers WorkflowSubType with the serializer for this contract, so instances of
    ''' that type can be read and written inside the collection.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()> _
    <System.Runtime.Serialization.KnownTypeAttribute(GetType(Diamond.Common.Objects.Workflow.WorkflowSubType))> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The serializer works on the field, not the getter. A list that was never read or filled
        ''' stays Nothing and is not written, whereas a list read through the getter is written as
        ''' an empty list.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowSubTypes", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_WorkflowSubTypes As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowSubType) = Nothing
        Public Property WorkflowSubTypes() As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowSubType)
            Get
                ' The getter creates an empty collection whenever the field is Nothing, even after
                ' the setter has stored Nothing. Because of this it never returns Nothing, and
                ' callers can add items without checking first.
                If m_WorkflowSubTypes Is Nothing Then m_WorkflowSubTypes = New Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowSubType)
                Return m_WorkflowSubTypes
            End Get
            Set(value As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Workflow.WorkflowSubType))
                m_WorkflowSubTypes = value
            End Set
        End Property

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadWorkflowSubTypes.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="LoadWorkflowSubTypes.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
