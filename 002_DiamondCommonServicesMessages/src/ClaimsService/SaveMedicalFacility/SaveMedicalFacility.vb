' Declares the envelopes for saving a medical facility. The request carries the facility and the
' response carries the save result.
Imports System.ServiceModel

Namespace ClaimsService.SaveMedicalFacility
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		SaveMedicalFacility
	'*******************************************************************************
	<MessageContract(WrapperName:="SaveMedicalFacility.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope binds to the Responsedata body, whose name differs in case from the
	''' other response types.
	''' </summary>
	<MessageContract(WrapperName:="SaveMedicalFacility.Response")> _
	Public Class Response
		Inherits ResponseBase(Of Responsedata)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
