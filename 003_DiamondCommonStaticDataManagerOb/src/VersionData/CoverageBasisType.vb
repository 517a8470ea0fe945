' Holds a coverage basis type id for a versioned record, read from the coveragebasistype_id column
' by LoadObjectSpecificFromDataRow and exposed as a plain read/write property. The DataRowView and
' DataRow constructors only hand their argument to GenericVersionObject.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoverageBasisType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CoverageBasisTypeId")> _
		Private m_CoverageBasisTypeId As Integer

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

			' CType loads a string column holding 12 as the integer 12, but a null value throws
			' InvalidCastException rather than leaving the id at 0.
			CoverageBasisTypeId = CType(dr("coveragebasistype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the CoverageBasisType id</summary>
		Public Property CoverageBasisTypeId() As Integer
			Get
				Return Me.m_CoverageBasisTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CoverageBasisTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
