' Represents a loss indicator type row. The row constructors forward to GenericVersionObject, and
' the load override contributes only the type id.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMLOSSINDICATORTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLossIndicatorType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimLossIndicatorTypeId")> Private m_ClaimLossIndicatorTypeId As Integer

#End Region

		Public Sub New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' CType accepts an integral value of any width or a numeric string. DBNull or a
			' missing column ends the load with an exception.
			Me.ClaimLossIndicatorTypeId = CType(dr("claimlossindicatortype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimLossIndicatorTypeId() As Integer
			Get
				Return m_ClaimLossIndicatorTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLossIndicatorTypeId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
