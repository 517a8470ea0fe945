' Request data for CoverageDefaultPlanFindAvailableByPolicy with a PolicyId and ImageNumber, each
' omitted from the message when 0.
Imports System.Runtime.Serialization

Namespace PolicyConfigurationService.CoverageDefaultPlanFindAvailableByPolicy


	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False)>
		Public Property ImageNumber As Integer

		<DataMember(EmitDefaultValue:=False)>
		Public Property PolicyId As Integer

	End Class

End Namespace
