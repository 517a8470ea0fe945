' Defines the request and response messages for the DefaultFirstLocation operation. The request
' carries a policy Image and two option flags; the response returns an Image and a Success flag.
' RequestData and ResponseData travel inside Request and Response through the generic base
' classes, and each member is left out of the message while it holds its default.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy

Namespace PolicyService.DefaultFirstLocation

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

#Region " Private Data "

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' Each option flag is sent only when True. An omitted flag is read as False on the
		''' receiving side, so False and unset look the same there.
		''' </summary>
		<DataMember(Name:="UseAsDefaultForFirstAtRiskLevel", EmitDefaultValue:=False)>
		Private m_UseAsDefaultForFirstAtRiskLevel As Boolean

		''' <summary>
		''' Follows the same rule as the flag above: it reaches the wire only when True.
		''' </summary>
		<DataMember(Name:="ShouldClearAndDefault", EmitDefaultValue:=False)>
		Private m_ShouldClearAndDefault As Boolean

#End Region

#Region " Public Properties "

		Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_PolicyImage = value
			End Set
		End Property

		Public Property UseAsDefaultForFirstAtRiskLevel() As Boolean
			Get
				Return m_UseAsDefaultForFirstAtRiskLevel
			End Get
			Set(ByVal value As Boolean)
				m_UseAsDefaultForFirstAtRiskLevel = value
			End Set
		End Property

		Public Property ShouldClearAndDefault() As Boolean
			Get
				Return m_ShouldClearAndDefault
			End Get
			Set(ByVal value As Boolean)
				m_ShouldClearAndDefault = value
			End Set
		End Property

#End Region

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region " Private Data "

		<DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
		Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

		''' <summary>
		''' False is never written, so a response with Success False and one missing the element
		''' read the same.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

#End Region

#Region " Public Properties "

		Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
			Get
				Return m_PolicyImage
			End Get
			Set(ByVal value As Diamond.Common.Objects.Policy.Image)
				m_PolicyImage = value
			End Set
		End Property

		''' <summary>
		''' 	[True] if the location was defaulted; [False] if no default was available.
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

#End Region

	End Class

	''' <summary>
	''' The wrapper names fix the SOAP element names for this operation's two messages.
	''' </summary>
	<MessageContract(WrapperName:="DefaultFirstLocation.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="DefaultFirstLocation.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
