' Message pair for asking whether a policy has any attachments: the request carries a policy id
' and the response a single HasAttachments flag, each wrapped by RequestBase and ResponseBase.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.DoesPolicyHaveAttachments

    #Region " Data "

	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Dim m_PolicyId As Integer
        Public Property PolicyId() As Integer
            Get
                Return Me.m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_PolicyId = Value
            End Set
        End Property

    End Class

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a False answer is not written at all; the receiver still
        ''' reads False because that is the Boolean default.
        ''' </summary>
        <DataMember(Name:="HasAttachments", EmitDefaultValue:=False)> Dim m_HasAttachments As Boolean
        Public Property HasAttachments() As Boolean
            Get
                Return Me.m_HasAttachments
            End Get
            Set(ByVal value As Boolean)
                Me.m_HasAttachments = value
            End Set
        End Property

    End Class

#End Region

	<MessageContract(WrapperName:="DoesPolicyHaveAttachments.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DoesPolicyHaveAttachments.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
