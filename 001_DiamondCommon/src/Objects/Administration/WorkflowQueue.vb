' Describes a workflow queue: its id, a description stored in column dscr, a detail status code id
' and a notify flag. It inherits InsObject while carrying a DataTable attribute that names its own
' id column. The constructor and the serialization callbacks keep Description non-null in memory
' while a blank one is omitted on the wire. Every setter passes through SetFieldValue with the
' property name.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Administration

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowQueue", "workflowqueue_id", "workflowqueue_id")>
	Public Class WorkflowQueue
		Inherits InsObject

#Region "Constructor"
		Public Sub New()
			' Ensures Description reads as String.Empty before any serialization has happened.
			m_Description = String.Empty
		End Sub
#End Region

#Region "Serialization Callbacks"

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' With EmitDefaultValue:=False a Nothing member is not written, so a description of
			' only tabs or spaces is dropped from the payload.
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' Supplies String.Empty when the sender omitted Description.
			If m_Description Is Nothing Then m_Description = String.Empty
		End Sub

#End Region

#Region "Members"

		<DataField("workflowqueue_id")> _
		<DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
		Protected m_WorkflowQueueId As Integer

		''' <summary>
		''' The column name dscr differs from the contract name Description; keep both as they are
		''' when renaming the property.
		''' </summary>
		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<Diamond.Common.Attributes.DataField("detailstatuscode_id")> _
		<System.Runtime.Serialization.DataMember(Name:="DetailStatusCodeId", EmitDefaultValue:=False)> _
		Protected m_DetailStatusCodeId As Integer

		''' <summary>
		''' False is the Boolean default, so a queue that does not notify is sent without this
		''' member and reads back False.
		''' </summary>
		<Diamond.Common.Attributes.DataField("notify_uw")> _
		<System.Runtime.Serialization.DataMember(Name:="NotifyUW", EmitDefaultValue:=False)> _
		Protected m_NotifyUW As Boolean

#End Region

#Region "Public Properties"
		Public Property WorkflowQueueId() As Integer
			Get
				Return m_WorkflowQueueId
			End Get
			Set(value As Integer)
				SetFieldValue(m_WorkflowQueueId, value, "WorkflowQueueId", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(value As String)
				SetFieldValue(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property DetailStatusCodeId() As Integer
			Get
				Return m_DetailStatusCodeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_DetailStatusCodeId, value, "DetailStatusCodeId", True)
			End Set
		End Property

		Public Property NotifyUW() As Boolean
			Get
				Return m_NotifyUW
			End Get
			Set(value As Boolean)
				SetFieldValue(m_NotifyUW, value, "NotifyUW", True)
			End Set
		End Property

#End Region

	End Class

End Namespace
