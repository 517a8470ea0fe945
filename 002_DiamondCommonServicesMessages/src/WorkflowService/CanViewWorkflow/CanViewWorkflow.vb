' Message contracts for checking whether a workflow may be viewed. The request envelope wraps a
' RequestData with no fields of its own, and the reply returns the AuthorityGranted flag through
' ResponseData.
Namespace WorkflowService.CanViewWorkflow

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' The DataMember sits on the private field, so the serializer reads and writes
        ''' m_AuthorityGranted directly. Because EmitDefaultValue is False, a False result is not
        ''' written and is read back as False.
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

    ''' <summary>
    ''' The wrapper name sets the element name on the wire, so clients match on this string rather
    ''' than on the class name.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="CanViewWorkflow.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="CanViewWorkflow.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
