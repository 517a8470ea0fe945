' Holds a coordination-of-benefits type id for a versioned record, copied from the
' coordinationofbenefitstype_id column and exposed through one read/write property. The
' parameterless constructor only calls the base, so a default-constructed instance holds 0 until
' the property or the row load sets it.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoordinationOfBenefitsType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CoordinationOfBenefitsTypeId")> _
		Private m_CoordinationOfBenefitsTypeId As Integer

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

			' A Decimal 4.5 in the column loads as 4 and 5.5 loads as 6, because CType rounds ties
			' to the even integer.
			CoordinationOfBenefitsTypeId = CType(dr("coordinationofbenefitstype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the CoordinationOfBenefitsType id</summary>
		Public Property CoordinationOfBenefitsTypeId() As Integer
			Get
				Return Me.m_CoordinationOfBenefitsTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CoordinationOfBenefitsTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
