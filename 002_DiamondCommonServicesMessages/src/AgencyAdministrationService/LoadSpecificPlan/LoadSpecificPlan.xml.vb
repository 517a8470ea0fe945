' Defines the messages for fetching one coverage plan by AgencyID and PlanName, which return it as
' an AgencyCoveragePlan. RequestData normalizes PlanName around serialization. A blank name is
' left off the wire, and Nothing is turned back into an empty string after a send or a receive.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.AgencyAdministrationService
Imports Diamond.Common.Objects.AgencyAdministration

Namespace AgencyAdministrationService.LoadSpecificPlan
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase

		<DataMember(EmitDefaultValue:=False, Name:="AgencyID")> _
		Private m_AgencyId As Integer
		<DataMember(EmitDefaultValue:=False, Name:="PlanName")> _
		Private m_PlanName As String

		Public Property AgencyId() As Integer
			Get
				Return m_AgencyId
			End Get
			Set(ByVal value As Integer)
				m_AgencyId = value
			End Set
		End Property
		Public Property PlanName() As String
			Get
				Return m_PlanName
			End Get
			Set(ByVal value As String)
				m_PlanName = value
			End Set
		End Property

		''' <summary>
		''' Runs just before serialization and turns an empty or whitespace-only name into Nothing
		''' so that EmitDefaultValue omits it. For example, "  " is sent as no PlanName element, and
		''' OnSerializedMethod then leaves the local field as "". On receipt, a missing element
		''' stays Nothing until OnDeserializedMethod sets it to "".
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PlanName) Then m_PlanName = Nothing
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_PlanName Is Nothing Then m_PlanName = String.Empty
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_PlanName Is Nothing Then m_PlanName = String.Empty
		End Sub
	End Class


	''' <summary>
	''' KnownType registers AgencyCoveragePlan with the serializer so the Plan member can be read
	''' and written as that type.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(AgencyCoveragePlan))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(EmitDefaultValue:=False, Name:="Plan")> _
		Private m_Plan As AgencyCoveragePlan

		Public Property Plan() As AgencyCoveragePlan
			Get
				Return m_Plan
			End Get
			Set(ByVal value As AgencyCoveragePlan)
				m_Plan = value
			End Set
		End Property
	End Class


	<MessageContract(WrapperName:="LoadSpecificPlan.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class


	<MessageContract(WrapperName:="LoadSpecificPlan.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
