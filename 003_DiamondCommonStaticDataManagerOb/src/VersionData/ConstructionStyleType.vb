' Stores a construction style type id and its interface value for a versioned record, filled from
' two DataRow columns by LoadObjectSpecificFromDataRow. Both are private fields serialized under
' their DataMember names, and the constructors only pass through to GenericVersionObject.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ConstructionStyleType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="ConstructionStyleTypeId")> _
		Private m_ConstructionStyleTypeId As Integer

		<DataMember([Name]:="InterfaceValue")> _
		Private m_InterfaceValue As String

#End Region 'Class Level Declarations ...

#Region " Public Methods & Functions "

#Region " Constructor "

		Public Sub New()

			MyBase.New()

		End Sub

		Public Sub New(ByVal drv As DataRowView)

			MyBase.New(drv)

		End Sub

		Public Sub New(ByVal dr As DataRow)

			MyBase.New(dr)

		End Sub

#End Region 'Constructor ...

#Region " Load/Delete/Save Object "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

			ConstructionStyleTypeId = CType(dr("constructionstyletype_id"), Integer)
			' CType to String passes a real string through unchanged but throws
			' InvalidCastException on DBNull. Unlike a ToString call, a null interface_value
			' therefore stops the load after the id has already been set.
			InterfaceValue = CType(dr("interface_value"), String)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		Public Property ConstructionStyleTypeId() As Integer
			Get
				Return Me.m_ConstructionStyleTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_ConstructionStyleTypeId = value
			End Set
		End Property

		Public Property InterfaceValue() As String
			Get
				Return Me.m_InterfaceValue
			End Get
			Set(ByVal value As String)
				Me.m_InterfaceValue = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
