' Carries one conveyance type id for a versioned record. LoadObjectSpecificFromDataRow or the
' property sets it, and it is serialized from the private field under the ConveyanceTypeId member
' name.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ConveyanceType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="ConveyanceTypeId")> _
		Private m_ConveyanceTypeId As Integer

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

			' Needs a non-null value that CType can turn into an Integer: DBNull raises
			' InvalidCastException, and a value above Integer.MaxValue raises OverflowException.
			ConveyanceTypeId = CType(dr("conveyancetype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the ConveyanceType id</summary>
		Public Property ConveyanceTypeId() As Integer
			Get
				Return Me.m_ConveyanceTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_ConveyanceTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
