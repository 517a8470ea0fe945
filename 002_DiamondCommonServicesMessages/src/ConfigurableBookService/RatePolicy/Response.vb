' Defines the reply to a RatePolicy call and its message wrappers. ResponseData returns a Success
' flag and the rated policy Image, and Request and Response wrap the request and response data
' through the generic bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.RatePolicy

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		''' <summary>
		''' Image has no lazy default, so it reads as Nothing until it is assigned and is omitted
		''' from the message while it is Nothing.
		''' </summary>
		<DataMember(Name:="Image", EmitDefaultValue:=False)>
		Private m_Image As Diamond.Common.Objects.Policy.Image

#Region "Public Properties"
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		Public Property Image As Diamond.Common.Objects.Policy.Image
			Get
				Return m_Image
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_Image = value
			End Set
		End Property
#End Region

#Region "Serialization"

#End Region

	End Class

	<MessageContract(WrapperName:="RatePolicy.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="RatePolicy.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
