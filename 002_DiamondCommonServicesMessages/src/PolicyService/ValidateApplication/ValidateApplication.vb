' Defines the ValidateApplication message pair: the request sends a policy image and the response
' returns a success flag, both wrapped in message contracts over the shared request and response
' bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.ValidateApplication
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		''' <summary>
		''' The image is optional on the wire: Nothing is omitted and read back as Nothing, so a
		''' reader should check it before use.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)> _
		Private m_Image As Objects.Policy.Image

		Public Property Image() As Objects.Policy.Image
			Get
				Return Me.m_Image
			End Get

			Set(value As Objects.Policy.Image)
				Me.m_Image = value
			End Set
		End Property
#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Constructors"
#End Region

#Region "Properties"
		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get

			Set(value As Boolean)
				m_Success = value
			End Set
		End Property


#End Region

#Region "Event Handlers"
#End Region

#Region "Methods"
#End Region

	End Class

	<MessageContract(WrapperName:="ValidateApplication.Request")> _
	Public Class Request
		Inherits Common.Services.Messages.RequestBase(Of RequestData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

	<MessageContract(WrapperName:="ValidateApplication.Response")> _
	Public Class Response
		Inherits Common.Services.Messages.ResponseBase(Of ResponseData)

#Region "Constructors"
		Public Sub New()
		End Sub
#End Region
	End Class

End Namespace
