' Models a versioned lookup row identified by one integer. Building it from a DataRow or
' DataRowView defers to GenericVersionObject, and the override fills the id.
Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyExceptionType
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyExceptionTypeId")> _
		Private m_PolicyExceptionTypeId As Integer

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
			' The column must hold a value convertible to Integer; DBNull throws
			' InvalidCastException rather than yielding zero.
			PolicyExceptionTypeId = dr("policyexceptiontype_id")
		End Sub

		Public Property PolicyExceptionTypeId() As Integer
			Get
				Return m_PolicyExceptionTypeId
			End Get
			Set
				m_PolicyExceptionTypeId = value
			End Set
		End Property
	End Class
End Namespace
