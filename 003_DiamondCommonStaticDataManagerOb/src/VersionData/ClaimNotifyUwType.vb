' Wraps a row of the underwriter-notification type table. The row constructors forward to
' GenericVersionObject, and the load override adds just the type id.
Namespace VersionData

	''' <summary>
	''' Represents data from the CLAIMNOTIFYUWTYPE table
	''' </summary>
	<Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimNotifyUwType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimNotifyUwTypeId")> Private m_ClaimNotifyUwTypeId As Integer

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
			' The column must exist and be non-null, or an exception stops the load.
			Me.ClaimNotifyUwTypeId = CType(dr("claimnotifyuwtype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimNotifyUwTypeId() As Integer
			Get
				Return m_ClaimNotifyUwTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimNotifyUwTypeId = Value
			End Set
		End Property

#End Region

	End Class

End Namespace
