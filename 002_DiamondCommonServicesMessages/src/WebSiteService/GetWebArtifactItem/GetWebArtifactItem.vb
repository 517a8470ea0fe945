Namespace WebSiteService.GetWebArtifactItem
	''' <summary>
	''' Adds only the Artifact member to the base response data. When Artifact is Nothing it is left
	''' out of the message and arrives as Nothing.
	''' </summary>
	<System.Runtime.Serialization.DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		'Always set EmitDefaultValue = false
		<System.Runtime.Serialization.DataMember(EmitDefaultValue:=False)> _
		Public Property Artifact() As Diamond.Common.Objects.Web.ArtifactItem
	End Class

	''' <summary>
	''' WrapperName is the element name on the wire. Renaming it breaks clients built against the
	''' current name.
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="GetWebArtifactItem.Request")> _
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
	<System.ServiceModel.MessageContract(WrapperName:="GetWebArtifactItem.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
