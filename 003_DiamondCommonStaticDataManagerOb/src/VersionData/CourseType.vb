' Wraps one course type id for a versioned record, loaded from the coursetype_id column. It is
' serialized through the private m_CourseTypeId field under the CourseTypeId name, so the property
' setter is not run during deserialization.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CourseType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="CourseTypeId")> _
		Private m_CourseTypeId As Integer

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

			' Fails with InvalidCastException on a null coursetype_id and with ArgumentException
			' when the row's table lacks that column.
			CourseTypeId = CType(dr("coursetype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the coursetype id</summary>
		Public Property CourseTypeId() As Integer
			Get
				Return Me.m_CourseTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_CourseTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
