' Represents one claim type lookup row, holding its own id and the id of a related claim loss type
' beside the inherited description data. Both come from the row-loading override, and both are
' serialized as data contract members.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimType : Inherits GenericDescriptionSystemObject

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
			ClaimTypeId = CInt(dr("claimtype_id"))
			' ClaimLossTypeId holds only the raw claimlosstype_id number; nothing here checks that
			' it matches a loss type row, and a DBNull value makes CInt throw.
			ClaimLossTypeId = CInt(dr("claimlosstype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimTypeId")> Private m_ClaimTypeId As Integer
		Public Property ClaimTypeId() As Integer
			Get
				Return m_ClaimTypeId
			End Get
			Set(value As Integer)
				m_ClaimTypeId = value
			End Set
		End Property

		<DataMember(name:="ClaimLossTypeId")> Private m_ClaimLossTypeId As Integer
		Public Property ClaimLossTypeId() As Integer
			Get
				Return m_ClaimLossTypeId
			End Get
			Set(value As Integer)
				m_ClaimLossTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
