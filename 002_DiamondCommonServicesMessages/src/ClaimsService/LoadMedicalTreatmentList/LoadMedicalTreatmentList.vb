' Declares the envelopes for loading a claimant's medical treatment list. The request and response
' bodies are supplied through the generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalTreatmentList
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		LoadMedicalTreatmentList
	'*******************************************************************************
	<MessageContract(WrapperName:="LoadMedicalTreatmentList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope carries both the treatment list and its summary.
	''' </summary>
	<MessageContract(WrapperName:="LoadMedicalTreatmentList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
