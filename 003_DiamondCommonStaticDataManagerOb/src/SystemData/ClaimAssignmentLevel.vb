' Holds one claim assignment level lookup row as a serializable object. The description data comes
' from GenericDescriptionSystemObject, and this class adds only the integer id read from the row,
' which it exposes through a data contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimAssignmentLevel : Inherits GenericDescriptionSystemObject

#Region "Constructors"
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

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			' The row indexer throws if the claimassignmentlevel_id column is absent, and CInt
			' throws if the column holds DBNull.
			ClaimAssignmentLevelId = CInt(dr("claimassignmentlevel_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimAssignmentLevelId")> Private m_ClaimAssignmentLevelId As Integer
		Public Property ClaimAssignmentLevelId() As Integer
			Get
				Return m_ClaimAssignmentLevelId
			End Get
			Set(value As Integer)
				m_ClaimAssignmentLevelId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
