' Declares the response body for finding the coverage default plans available to a policy, which
' returns them as a Plan collection, along with the Request and Response messages under
' service-qualified wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Configuration.CoverageDefaultPlans

Namespace PolicyConfigurationService.CoverageDefaultPlanFindAvailableByPolicy
	''' <summary>
	''' KnownType registers Plan with the serializer so that Plan instances inside the collection
	''' can be read back.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Plan))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		
		<DataMember(EmitDefaultValue:=False)> _
		Public Property Plans() As InsCollection(Of Plan)

		''' <summary>
		''' The serializer calls these three hooks at fixed points around writing and reading; they
		''' hold no statements, so the data members alone decide the output.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanFindAvailableByPolicy.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanFindAvailableByPolicy.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
