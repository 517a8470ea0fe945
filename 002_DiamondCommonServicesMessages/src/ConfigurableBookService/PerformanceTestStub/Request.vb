' Declares a request and response pair with no payload fields of their own, so anything that
' travels in these messages comes from RequestDataBase, ResponseDataBase and the generic wrappers.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ConfigurableBookService.PerformanceTestStub
	<DataContract>
	Public Class RequestData
		Inherits RequestDataBase

		Public Sub New()

		End Sub

#Region "Public Properties"

#End Region

#Region "Serialization"

#End Region

	End Class

	<DataContract>
	Public Class ResponseData
		Inherits ResponseDataBase

#Region "Public Properties"

#End Region

#Region "Serialization"

#End Region

	End Class

	<MessageContract(WrapperName:="PerformanceTestStub.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="PerformanceTestStub.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
