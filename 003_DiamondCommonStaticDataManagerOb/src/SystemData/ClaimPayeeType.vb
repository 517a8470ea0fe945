' Represents one claim payee type lookup row, adding its integer id to the description data of
' GenericDescriptionSystemObject and exposing that id for data contract serialization.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPayeeType : Inherits GenericDescriptionSystemObject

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
			' The query must return a column named exactly claimpayeetype_id; a missing column or
			' a DBNull value throws here.
			ClaimPayeeTypeId = CInt(dr("claimpayeetype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPayeeTypeId")> Private m_ClaimPayeeTypeId As Integer
		Public Property ClaimPayeeTypeId() As Integer
			Get
				Return m_ClaimPayeeTypeId
			End Get
			Set(value As Integer)
				m_ClaimPayeeTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
