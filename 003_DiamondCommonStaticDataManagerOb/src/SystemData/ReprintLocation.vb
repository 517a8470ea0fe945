' Lookup entry for a reprint location that adds one integer id to GenericDescriptionSystemObject,
' read from the reprintlocation_id column by the LoadObjectSpecificFromDataRow override.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

	<Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ReprintLocation
		Inherits GenericDescriptionSystemObject

#Region " Member Variables "

		<DataMember(Name:="ReprintLocationId")> Private m_ReprintLocationId As Integer

#End Region

#Region " Public Methods "

		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region " Private Methods & Functions "

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' A DBNull id makes CInt throw InvalidCastException; a fractional numeric id is
			' rounded to the nearest even integer, so 4.5 becomes 4.
			ReprintLocationId = CInt(dr.Item("reprintlocation_id"))

		End Sub

#End Region

#Region " Public Properties "

		Public Property ReprintLocationId() As Integer
			Get
				Return m_ReprintLocationId
			End Get
			Set(ByVal Value As Integer)
				m_ReprintLocationId = Value
			End Set
		End Property

#End Region

	End Class

End Namespace
