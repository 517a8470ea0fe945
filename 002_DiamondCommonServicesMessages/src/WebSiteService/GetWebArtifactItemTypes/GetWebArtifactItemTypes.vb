Namespace WebSiteService.GetWebArtifactItemTypes
	''' <summary>
	''' Carries only the members of the base request data. This operation sends no other input.
	''' </summary>
	<System.Runtime.Serialization.DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' KnownType registers ArtifactItemType with the serializer so the items in the collection can
	''' be resolved by their own contract when read.
	''' </summary>
	<System.Runtime.Serialization.DataContract(), _
	System.Runtime.Serialization.KnownType(GetType(Common.Objects.Web.ArtifactItemType))> _
   Public Class ResponseData
		Inherits ResponseDataBase

		'Always set EmitDefaultValue = false
		<System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> _
		Public Property ArtifactItemTypes() As Common.Objects.InsCollection(Of Common.Objects.Web.ArtifactItemType)
	End Class

	''' <summary>
	''' The wrapper names are what clients match on, so they must not change independently of them.
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="GetWebArtifactItemTypes.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <remarks>Do NOT send ResponseData in the response message, but ResponseDataResult instead.
	''' This gives the service client user the ability to evaluate the response data at different levels.
	''' For example, the service client user can:
	''' 1) Check if the response <c>HasErrors</c>, log <c>Response.Error.Text</c>, and throw an optionally localized <c>ServiceClientException</c>.
	''' 2) Check if the response <c>HasWarning</c>, log <c>Response.Warning.Text</c>.
	''' 3) Check the properties of ResponseData that are specific to the operation.
	''' For examples, see GetDateTime message and the example unit tests for GetDateTime service.</remarks>
	<System.ServiceModel.MessageContract(WrapperName:="GetWebArtifactItemTypes.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class
End Namespace
