' Represents a shell-policy coverage option. The row constructors forward to GenericVersionObject,
' and the load override fills both this type's id and the inherited Description property.
Namespace VersionData
	''' <summary>
	''' Represents data from the CLAIMSHELLPOLICYCOVERAGEOPTION table
	''' </summary>
	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class ClaimShellPolicyCoverageOption
		Inherits GenericVersionObject

#Region "Data Members"

		<System.Runtime.Serialization.DataMember(Name:="ClaimShellPolicyCoverageOptionId")> Private m_ClaimShellPolicyCoverageOptionId As Integer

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
			Me.ClaimShellPolicyCoverageOptionId = CType(dr("claimshellpolicycoverageoption_id"), Integer)
			' Description is not declared in this class. The dscr column is written through the
			' inherited property, and CType throws if that column is DBNull.
			Me.Description = CType(dr("dscr"), String)
		End Sub

#Region "Properties"

		Public Property ClaimShellPolicyCoverageOptionId() As Integer
			Get
				Return m_ClaimShellPolicyCoverageOptionId
			End Get
			Set(ByVal Value As Integer)
				m_ClaimShellPolicyCoverageOptionId = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
