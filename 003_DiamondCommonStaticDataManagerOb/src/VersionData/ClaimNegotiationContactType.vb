' Holds a negotiation contact type row. The row constructors pass the row to GenericVersionObject,
' and the override here copies only the contact type id into its field.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMNEGOTIATIONCONTACTTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimNegotiationContactType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimNegotiationContactTypeId")> Private m_ClaimNegotiationContactTypeId As Integer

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
			' Needs a non-null value convertible to Integer. Otherwise the load fails on this
			' line.
			Me.ClaimNegotiationContactTypeId = CType(dr("claimnegotiationcontacttype_id"), Integer)
		End Sub

#Region "Properties"

		Public Property ClaimNegotiationContactTypeId() As Integer
			Get
				Return m_ClaimNegotiationContactTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimNegotiationContactTypeId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
