Namespace WorkflowService.ShouldPolicyBeDenied

    ''' <summary>
    ''' The contract is named after the class and kept apart from the other RequestData contracts by
    ''' its namespace, which is derived from the CLR namespace.
    ''' </summary>
    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' A PolicyId or PolicyImageNum of 0 is left out of the request and arrives as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_PolicyId As Integer = Nothing
        ''' <summary>
        ''' In VB, initialising an Integer to Nothing gives 0, so both fields start at 0. A request
        ''' that sets neither field carries no policy elements at all.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                m_PolicyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer = Nothing
        ''' <summary>
        ''' The value is stored and returned unchanged. Nothing in this class checks that it is
        ''' positive or that it matches PolicyId.
        ''' </summary>
        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' False is omitted from the reply. A client reading a reply that never set Deny gets
        ''' False, so "do not deny" and an unset answer look the same.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Deny", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_Deny As Boolean = Nothing
        ''' <summary>
        ''' A Boolean set to Nothing is False, so a new reply answers False until the service sets
        ''' Deny to True. True is the only value written to the message.
        ''' </summary>
        Public Property Deny() As Boolean
            Get
                Return m_Deny
            End Get
            Set(value As Boolean)
                m_Deny = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The request body is wrapped in ShouldPolicyBeDenied.Request, and both ends must use the same
    ''' name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ShouldPolicyBeDenied.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <summary>
    ''' The reply body is wrapped in ShouldPolicyBeDenied.Response and carries the single Deny flag.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="ShouldPolicyBeDenied.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
