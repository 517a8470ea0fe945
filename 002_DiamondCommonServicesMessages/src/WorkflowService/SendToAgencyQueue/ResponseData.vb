' Defines the data for a SendToAgencyQueue response: a single Success flag on top of
' ResponseDataBase, written only when True.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SendToAgencyQueue
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> _
		Private m_Success As Boolean
		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class


End Namespace
