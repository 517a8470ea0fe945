' Maps a workflow queue row with its description and detail status code, keyed by
' workflowqueue_id. Setters pass changes through SetFieldValue. The hooks send a blank description
' as Nothing and restore it as String.Empty afterwards.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Attributes


Namespace Objects.Workflow

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "WorkflowQueue", "workflowqueue_id", {"workflowqueue_id"})>
	Partial Public Class WorkflowQueue
		Inherits InsObject

		''' <summary>
		''' There is no initializer here, so a new instance has Dscr as Nothing until a
		''' serialization or deserialization hook turns it into String.Empty.
		''' </summary>
		<DataField("dscr"), DataMember(EmitDefaultValue:=False, Name:="Dscr")>
		Protected m_Dscr As String


		<DataField("workflowqueue_id"), DataMember(EmitDefaultValue:=False, Name:="WorkflowqueueId")>
		Protected m_WorkflowqueueId As Int32


		<DataField("detailstatuscode_id"), DataMember(EmitDefaultValue:=False, Name:="DetailStatusCodeId")>
		Protected m_DetailStatusCodeId As Int32


		Public Property Dscr() As String
			Get
				Return m_Dscr
			End Get
			Set(Value As String)
				SetFieldValue(m_Dscr, Value, "Dscr")
			End Set
		End Property


		Public Property WorkflowqueueId() As System.Int32
			Get
				Return m_WorkflowqueueId
			End Get

			Set(Value As System.Int32)
				SetFieldValue(m_WorkflowqueueId, Value, "WorkflowqueueId")
			End Set
		End Property


		Public Property DetailStatusCodeId() As System.Int32
			Get
				Return m_DetailStatusCodeId
			End Get

			Set(Value As System.Int32)
				SetFieldValue(m_DetailStatusCodeId, Value, "DetailStatusCodeId")
			End Set
		End Property


		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' A whitespace-only description such as " " is dropped from the serialized form. It
			' reads back as String.Empty, both on the sender after OnSerializedMethod and on the
			' receiver.
			If String.IsNullOrWhiteSpace(m_Dscr) Then
				m_Dscr = Nothing
			End If
		End Sub


		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
		End Sub


		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Dscr Is Nothing Then
				m_Dscr = String.Empty
			End If
		End Sub


	End Class


End Namespace
