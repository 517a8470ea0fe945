' Lookup entry for a report level that adds a single integer id to GenericDescriptionSystemObject,
' read from the reportlevel_id column when built from a DataRow or DataRowView.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ReportLevel
		Inherits GenericDescriptionSystemObject

#Region " Member Variables "

		<DataMember(Name:="ReportLevelId")> Private m_ReportLevelId As Integer

#End Region

#Region " Public Methods "

		Public Sub New()
			MyBase.New()
		End Sub

        ''' <summary>
        ''' Passes the view's underlying row, so this constructor and the DataRow constructor reach
        ''' the base the same way.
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
			' CInt throws InvalidCastException if reportlevel_id is DBNull, so every loaded row
			' needs a level id.
			ReportLevelId = CInt(dr.Item("reportlevel_id"))

		End Sub

#End Region

#Region " Public Properties "

		Public Property ReportLevelId() As Integer
			Get
				Return m_ReportLevelId
			End Get
			Set(ByVal Value As Integer)
				m_ReportLevelId = Value
			End Set
		End Property

#End Region

	End Class

End Namespace
