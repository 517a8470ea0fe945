' Request body for loading deployment changes, carrying a Short customer id and an Integer
' deployment id. Both use EmitDefaultValue False, so either value left at 0 is not written and the
' service reads 0.
#Region "Imports"
Imports System.ServiceModel
Imports System.Runtime.Serialization
#End Region

Namespace DiamondComposerService.LoadDeploymentChanges
	<DataContract> _
	Public Class RequestData
		Inherits RequestDataBase

#Region "Class Members"
		<DataMember(Name:="CustomerId", EmitDefaultValue:=False)> _
		Private m_CustomerId As Short

		<DataMember(Name:="DeploymentId", EmitDefaultValue:=False)> _
		Private m_DeploymentId As Integer
#End Region

#Region "Properties"
		Public Property CustomerId() As Short
			Get
				Return m_CustomerId
			End Get
			Set(value As Short)
				m_CustomerId = Value
			End Set
		End Property

		Public Property DeploymentId() As Integer
			Get
				Return m_DeploymentId
			End Get
			Set(value As Integer)
				m_DeploymentId = Value
			End Set
		End Property
#End Region
	End Class
End Namespace
