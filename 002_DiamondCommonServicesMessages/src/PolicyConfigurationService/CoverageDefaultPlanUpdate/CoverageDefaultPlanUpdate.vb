' Declares the messages that save one coverage default plan: the request carries the Plan and the
' response reports a Boolean result.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Configuration.CoverageDefaultPlans

Namespace PolicyConfigurationService.CoverageDefaultPlanUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing plan is left out of the message and arrives as Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property Plan() As Plan

	End Class

	<DataContract()> _
	<KnownType(GetType(Plan))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Because False is the default, a False result is never written; the receiver finds no
		''' Result element and reads False, so a missing element and an actual False look the same.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property Result() As Boolean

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

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanUpdate.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanUpdate.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
