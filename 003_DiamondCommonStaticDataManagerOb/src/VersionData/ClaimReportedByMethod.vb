' Wraps a row listing a method by which a claim was reported. The row constructors forward to
' GenericVersionObject, and only the method id is added by the load override.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMREPORTEDBYMETHOD table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimReportedByMethod
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimReportedByMethodId")> Private m_ClaimReportedByMethodId As Integer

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
			' The id must be present and convertible to Integer, or the load throws.
			Me.ClaimReportedByMethodId = CType(dr("claimreportedbymethod_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimReportedByMethodId() As Integer
			Get
				Return m_ClaimReportedByMethodId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimReportedByMethodId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
