' Carries a single condo rental frequency type id for a versioned record.
' LoadObjectSpecificFromDataRow fills it from the condorentalfrequencytype_id column, and it is
' serialized under the CondoRentalFrequencyTypeId data member name. The constructors do nothing
' beyond forwarding to GenericVersionObject, so a default-constructed instance holds 0 until the
' property is set.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CondoRentalFrequencyType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CondoRentalFrequencyTypeId")> _
		Private m_CondoRentalFrequencyTypeId As Integer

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

			' CType converts at run time, so a column stored as Decimal 2.5 becomes 2 and 3.5
			' becomes 4 (ties round to even), while DBNull throws InvalidCastException.
			CondoRentalFrequencyTypeId = CType(dr("condorentalfrequencytype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the CondoRentalFrequencyType id</summary>
		Public Property CondoRentalFrequencyTypeId() As Integer
			Get
				Return Me.m_CondoRentalFrequencyTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CondoRentalFrequencyTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
