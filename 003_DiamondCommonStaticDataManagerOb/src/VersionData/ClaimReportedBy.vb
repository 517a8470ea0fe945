' Represents a reported-by row. The row constructors hand the row to GenericVersionObject, and the
' load override copies only the id.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMREPORTEDBY table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimReportedBy
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimReportedById")> Private m_ClaimReportedById As Integer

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
			' DBNull or a missing claimreportedby_id column raises an exception here.
			Me.ClaimReportedById = CType(dr("claimreportedby_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimReportedById() As Integer
			Get
				Return m_ClaimReportedById
			End Get
			Set(ByVal Value As Integer)
				m_ClaimReportedById = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
