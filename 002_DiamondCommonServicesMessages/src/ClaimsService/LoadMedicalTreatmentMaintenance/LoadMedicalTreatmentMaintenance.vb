' Declares the envelopes for loading medical treatments for maintenance. Each envelope wraps its
' typed data body through the generic base classes.
Imports System.ServiceModel

Namespace ClaimsService.LoadMedicalTreatmentMaintenance
	'*******************************************************************************
	' ServiceContract: ClaimsService
	' Version:		1.0
	' Method:		LoadMedicalTreatmentMaintenance
	'*******************************************************************************
	<MessageContract(WrapperName:="LoadMedicalTreatmentMaintenance.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	''' <summary>
	''' The response envelope returns the treatments under its own wrapper name.
	''' </summary>
	<MessageContract(WrapperName:="LoadMedicalTreatmentMaintenance.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

End Namespace
