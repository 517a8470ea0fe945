' Defines the portal message pair for loading frequently asked question category types. It reuses
' the generic load bases with CategoryType as the item type and adds an optional company id to the
' request.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Portal.FrequentlyAskedQuestions

Namespace PortalService.FrequentlyAskedQuestionCategoryTypeLoad

	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Because the property is nullable, EmitDefaultValue drops only Nothing; a company id of 0
		''' is still sent.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property CompanyId As Integer?

	End Class

	<DataContract()> _
	<KnownType(GetType(CategoryType))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of CategoryType)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="FrequentlyAskedQuestionCategoryTypeLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="FrequentlyAskedQuestionCategoryTypeLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of CategoryType, ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
