' Wraps one versioned lookup row that carries a single integer id. The row constructors hand their
' argument to GenericVersionObject, and the override below adds the id.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyAuditStatus
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyAuditStatusId")> _
		Private m_PolicyAuditStatusId As Integer

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' The column value arrives as Object and is converted to Integer implicitly, so a
			' DBNull here throws InvalidCastException rather than giving 0.
			PolicyAuditStatusId = dr("policyauditstatus_id")
		End Sub

		Public Property PolicyAuditStatusId() As Integer
			Get
				Return m_PolicyAuditStatusId
			End Get
			Set(ByVal Value As Integer)
				m_PolicyAuditStatusId = Value
			End Set
		End Property
	End Class
End Namespace
