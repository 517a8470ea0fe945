' Holds one free-text comment attached to a workflow by workflow_id, which is also its table key.
' The serialization hooks keep a blank comment out of the serialized form and restore it as an
' empty string.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Workflow
	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "WorkflowComment", "", "workflow_id")>
	<DataLoader("Connection_Company", "WorkflowComment")>
	Public Class WorkflowComment : Inherits InsObject

		''' <summary>
		''' The data contract member is named WorkkflowId, so serialized data and clients must use
		''' that spelling rather than the property name.
		''' </summary>
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="WorkkflowId"), DataField("workflow_id")> Protected m_WorkflowId As Int32
		<Runtime.Serialization.DataMember(EmitDefaultValue:=False, Name:="Comment"), DataField("comment")> Protected m_Comment As String

		Public Property WorkflowId As Int32
			Get
				Return m_WorkflowId
			End Get
			Set(value As Int32)
				SetFieldValue(m_WorkflowId, value, NameOf(WorkflowId), True)
			End Set
		End Property

		Public Property Comment As String
			Get
				Return m_Comment
			End Get
			Set(value As String)
				SetFieldValue(m_Comment, value, NameOf(Comment), True)
			End Set
		End Property

		<Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Comment Is Nothing) Then
				m_Comment = String.Empty
			End If
		End Sub

		<Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As Runtime.Serialization.StreamingContext)
			If (m_Comment Is Nothing) Then
				m_Comment = String.Empty
			End If
		End Sub

		''' <summary>
		''' A whitespace-only comment is dropped to Nothing before writing and comes back as
		''' String.Empty, not as its original spaces.
		''' </summary>
		<Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As Runtime.Serialization.StreamingContext)
			If (String.IsNullOrWhiteSpace(m_Comment)) Then
				m_Comment = Nothing
			End If
		End Sub

	End Class
End Namespace
