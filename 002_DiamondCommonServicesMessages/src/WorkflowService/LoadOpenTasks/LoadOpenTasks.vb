' Defines the request and response for loading a user's open workflow tasks within a date range,
' optionally limited to quote tasks or to quote tasks the user transferred, and returns them as an
' InsCollection of Workflow. Request members at their default are left out of the message, and the
' response list is created on first read, so callers never get Nothing from DataItems.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace WorkflowService.LoadOpenTasks

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Private Members "

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer

		''' <summary>
		''' An unset Date holds Date.MinValue, which counts as the default and is not sent, so a
		''' receiver cannot tell an unset StartDate or EndDate from an explicit MinValue.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)>
		Private m_StartDate As Date

		<DataMember(Name:="EndDate", EmitDefaultValue:=False)>
		Private m_EndDate As Date

		<DataMember(Name:="QuotesOnly", EmitDefaultValue:=False)>
		Private m_QuotesOnly As Boolean

		<DataMember(Name:="TransferredTask", EmitDefaultValue:=False)>
		Private m_TransferredTask As Boolean

		#End Region

		#Region " Public Properties "

		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get
			Set(value As Integer)
				m_UsersId = value
			End Set
		End Property

		Public Property StartDate As Date
			Get
				Return m_StartDate
			End Get
			Set(value As Date)
				m_StartDate = value
			End Set
		End Property

		Public Property EndDate As Date
			Get
				Return m_EndDate
			End Get
			Set(value As Date)
				m_EndDate = value
			End Set
		End Property

		''' <summary>
		''' When true only Quote Policy tasks are included for the open task screen
		''' </summary>
		Public Property QuotesOnly As Boolean
			Get
				Return m_QuotesOnly
			End Get
			Set(value As Boolean)
				m_QuotesOnly = value
			End Set
		End Property

		''' <summary>
		''' When true only Quote Tasks, transferred by the user are included for the open task screen
		''' </summary>
		Public Property TransferredTask As Boolean
			Get
				Return m_TransferredTask
			End Get
			Set(value As Boolean)
				m_TransferredTask = value
			End Set
		End Property

		#End Region

	End Class

	''' <summary>
	''' Registers Workflow as a known type so the serializer can resolve the items of DataItems.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Global.Diamond.Common.Objects.Workflow.Workflow))>
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Private Members "

		''' <summary>
		''' Omitted when the field is Nothing; once the getter has run, an empty collection is sent
		''' instead, so an empty list and a missing one differ on the wire.
		''' </summary>
		<DataMember(Name:="DataItems", EmitDefaultValue:=False)>
		Private m_DataItems As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)

		#End Region

		#Region " Public Properties "

		Public Property DataItems As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)
			Get
				' Creating the list here lets service code add tasks directly without first
				' assigning DataItems.
				If m_DataItems Is Nothing Then m_DataItems = New InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow)
				Return m_DataItems
			End Get
			Set(value As InsCollection(Of Global.Diamond.Common.Objects.Workflow.Workflow))
				m_DataItems = value
			End Set
		End Property

		#End Region

		#Region " Serialization "

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

		End Sub

		#End Region

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="LoadOpenTasks.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="LoadOpenTasks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
