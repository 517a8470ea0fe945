' Holds the condo rented type id of a versioned record, loaded from the condorentedtype_id column
' and exposed through one read/write property. This class reads only that one column and touches
' no other column of the row.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CondoRentedType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CondoRentedTypeId")> _
		Private m_CondoRentedTypeId As Integer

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

			' Throws InvalidCastException on DBNull and ArgumentException if the row has no
			' condorentedtype_id column, so the row's table must carry that column.
			CondoRentedTypeId = CType(dr("condorentedtype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the CondoRentedType id</summary>
		Public Property CondoRentedTypeId() As Integer
			Get
				Return Me.m_CondoRentedTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CondoRentedTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
