' Holds a contact reason type id for a versioned record, read from the contactreasontype_id column
' in LoadObjectSpecificFromDataRow and kept in one private data-member field.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace VersionData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ContactReasonType

		Inherits GenericVersionObject

#Region " Class Level Declarations " '=======================================

		<DataMember([Name]:="ContactReasonTypeId")> _
		Private m_ContactReasonTypeId As Integer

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

#Region " Load Object "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

			' DirectCast only unboxes a value that is already an Integer. A column typed as Int64
			' or Int16 holding 5 throws InvalidCastException here, where the CType used by the
			' sibling classes would convert it to 5; DBNull throws as well.
			ContactReasonTypeId = DirectCast(dr("contactreasontype_id"), Integer)

		End Sub

#End Region 'Load Object ...

#End Region 'Public Methods & Functions ...

#Region " Public Properties "

		''' <summary>Gets/Sets the ContactreasonType id</summary>
		Public Property ContactReasonTypeId() As Integer
			Get
				Return Me.m_ContactReasonTypeId
			End Get
			Set(ByVal value As Integer)
				Me.m_ContactReasonTypeId = value
			End Set
		End Property

#End Region 'Public Properties ...

	End Class

End Namespace
