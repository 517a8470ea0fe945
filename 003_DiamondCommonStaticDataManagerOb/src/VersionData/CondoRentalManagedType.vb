' Wraps one condo rental managed type id for a versioned record. The value comes only from the
' condorentalmanagedtype_id column read in LoadObjectSpecificFromDataRow or from the property
' setter. Serialization goes through the private field and its DataMember name, so the property is
' bypassed when the object is rebuilt from a serialized form.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CondoRentalManagedType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CondoRentalManagedTypeId")> _
		Private m_CondoRentalManagedTypeId As Integer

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

			' CType converts a string column holding 7 to the integer 7, and a null value throws
			' InvalidCastException instead of leaving the id at 0.
			CondoRentalManagedTypeId = CType(dr("condorentalmanagedtype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the CondoRentalManagedType id</summary>
		Public Property CondoRentalManagedTypeId() As Integer
			Get
				Return Me.m_CondoRentalManagedTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CondoRentalManagedTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
