' Defines the data for a SendToAgencyQueue request: a single policy id on top of RequestDataBase,
' omitted from the message when zero.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SendToAgencyQueue
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Private m_PolicyId As Int32
		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Int32)
				m_PolicyId = value
			End Set
		End Property

	End Class


End Namespace
