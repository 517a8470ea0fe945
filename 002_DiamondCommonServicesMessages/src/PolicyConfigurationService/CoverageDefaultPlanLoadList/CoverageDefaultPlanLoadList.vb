' Declares the messages that load the list of coverage default plans, with a request switch for
' inactive plans and a response that carries the Plan collection.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Policy.Configuration.CoverageDefaultPlans

Namespace PolicyConfigurationService.CoverageDefaultPlanLoadList
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Only True goes on the wire, and an absent member is read as False, so the service cannot
		''' tell an unset switch from an explicit False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property IncludeInactivePlans() As Boolean

	End Class

	<DataContract()> _
	<KnownType(GetType(Plan))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A Nothing collection is left out rather than sent as an empty element, so a receiver
		''' should expect Nothing, not an empty collection, when no list was set.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property Plans() As InsCollection(Of Plan)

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

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanLoadList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="PolicyConfigurationService.CoverageDefaultPlanLoadList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
