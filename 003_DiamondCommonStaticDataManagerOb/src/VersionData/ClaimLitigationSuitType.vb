' Wraps a litigation suit type row as a data-contract object. The row constructors pass the row to
' GenericVersionObject, and the load override adds only the suit type id under the wire name
' ClaimLitigationSuitTypeId.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMLITIGATIONSUITTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimLitigationSuitType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimLitigationSuitTypeId")> Private m_ClaimLitigationSuitTypeId As Integer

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
			' Any numeric column type converts through CType. A DBNull id or a missing column
			' stops the load with an exception.
			Me.ClaimLitigationSuitTypeId = CType(dr("claimlitigationsuittype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimLitigationSuitTypeId() As Integer
			Get
				Return m_ClaimLitigationSuitTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimLitigationSuitTypeId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
