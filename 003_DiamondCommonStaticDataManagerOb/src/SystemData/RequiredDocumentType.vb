' Lookup entry for a required document type that adds one integer id to
' GenericDescriptionSystemObject, filled from the requireddocumenttype_id column when a DataRow or
' DataRowView is supplied.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

	<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class RequiredDocumentType
		Inherits GenericDescriptionSystemObject

#Region " Member Variables "

		<DataMember(Name:="RequiredDocumentTypeId")> Private m_RequiredDocumentTypeId As Integer

#End Region

#Region " Public Methods "

		Public Sub New()
			MyBase.New()
		End Sub

        ''' <summary>
        ''' Forwards drv.Row, so a view and its row produce the same object.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region " Private Methods & Functions "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' The only column this override reads; a DBNull or missing requireddocumenttype_id
			' stops the load with an exception from CInt or DataRow.Item.
			RequiredDocumentTypeId = CInt(dr.Item("requireddocumenttype_id"))

		End Sub

#End Region

#Region " Public Properties "

		Public Property RequiredDocumentTypeId() As Integer
			Get
				Return m_RequiredDocumentTypeId
			End Get
			Set(ByVal Value As Integer)
				m_RequiredDocumentTypeId = Value
			End Set
		End Property

#End Region

	End Class

End Namespace
