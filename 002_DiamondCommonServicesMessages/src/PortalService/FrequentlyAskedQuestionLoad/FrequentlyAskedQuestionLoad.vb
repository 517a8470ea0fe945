' Defines the portal message pair for loading frequently asked questions, using the generic load
' bases with Question as the item type and a category id in the request.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace PortalService.FrequentlyAskedQuestionLoad

	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' This is a plain Integer, so 0 is omitted and cannot be told apart from an unset value.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property CategoryId As Integer

	End Class

	<DataContract()> _
	<KnownType(GetType(Question))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Question)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="FrequentlyAskedQuestionLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="FrequentlyAskedQuestionLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Question, ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
