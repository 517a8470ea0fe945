' Holds a claim reason type and its code string. The row constructors forward to
' GenericVersionObject, and the load override reads the Integer id and the code. Both are
' serialized under fixed DataMember names.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMREASONTYPE table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimReasonType
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimReasonTypeId")> Private m_ClaimReasonTypeId As Integer
		<System.Runtime.Serialization.DataMember(Name:="Code")> Private m_Code As String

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
			Me.ClaimReasonTypeId = CType(dr("claimreasontype_id"), Integer)
			' CType to String throws on a DBNull code, so every loaded row must have one. After
			' the parameterless constructor, Code stays Nothing.
			Me.Code = CType(dr("code"), String)
		End Sub

#Region "Properties"

		Public Property ClaimReasonTypeId() As Integer
			Get
				Return m_ClaimReasonTypeId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimReasonTypeId = Value
			End Set
		End Property

		Public Property Code() As String
			Get
				Return m_Code
			End Get
			Set(ByVal Value As String)
				m_Code = Value
			End Set
		End Property


#End Region

	End Class
End Namespace
