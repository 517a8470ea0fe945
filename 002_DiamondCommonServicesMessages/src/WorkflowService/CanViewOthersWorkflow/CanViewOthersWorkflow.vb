' Message contracts for asking whether the caller may view other users' workflows. The answer
' travels back as the AuthorityGranted flag inside ResponseData, which the generic Response
' envelope wraps.
Namespace WorkflowService.CanViewOthersWorkflow

    '--Request not required

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' False is the Boolean default, so a denied result is dropped from the message and the
        ''' receiver gets False from the missing element; only True is actually written.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AuthorityGranted", IsRequired:=False, EmitDefaultValue:=False)> _
        Private m_AuthorityGranted As Boolean = Nothing
        Public Property AuthorityGranted() As Boolean
            Get
                Return m_AuthorityGranted
            End Get
            Set(value As Boolean)
                m_AuthorityGranted = value
            End Set
        End Property

    End Class

    '--Request not required

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CanViewOthersWorkflow.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CanViewOthersWorkflow.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
