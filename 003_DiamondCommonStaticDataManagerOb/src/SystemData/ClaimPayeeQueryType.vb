' Represents one claim payee query type lookup row. It adds only its integer id to the description
' data inherited from GenericDescriptionSystemObject and serializes it under the data contract
' namespace shared by these system objects.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimPayeeQueryType : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			' The DataRowView overload unwraps to its underlying DataRow, so both row-based
			' constructors reach the same base constructor.
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimPayeeQueryTypeId = CInt(dr("claimpayeequerytype_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimPayeeQueryTypeId")> Private m_ClaimPayeeQueryTypeId As Integer
		Public Property ClaimPayeeQueryTypeId() As Integer
			Get
				Return m_ClaimPayeeQueryTypeId
			End Get
			Set(value As Integer)
				m_ClaimPayeeQueryTypeId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
