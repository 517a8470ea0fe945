' Holds one construction type id for a versioned record, taken from the constructiontype_id column
' and exposed through a plain property. Unlike the other classes here, it derives from
' ACORDGenericVersionObject rather than GenericVersionObject, so its constructors and the method
' it overrides belong to that base instead.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ConstructionType

		Inherits ACORDGenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="ConstructionTypeId")> _
		Private m_ConstructionTypeId As Integer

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

			' Converts with CType, so a boxed Short or Decimal column value is accepted, while
			' DBNull throws InvalidCastException.
			ConstructionTypeId = CType(dr("constructiontype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the constructiontype id</summary>
		Public Property ConstructionTypeId() As Integer
			Get
				Return Me.m_ConstructionTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_ConstructionTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
