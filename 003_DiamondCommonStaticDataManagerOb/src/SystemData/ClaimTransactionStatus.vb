' Represents one claim transaction status lookup row, adding the claimtransactionstatus_id value
' as a serializable integer to the description data inherited from GenericDescriptionSystemObject.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimTransactionStatus : Inherits GenericDescriptionSystemObject

#Region "Constructors"
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Reading drv.Row means a null DataRowView throws NullReferenceException before the base
		''' constructor runs.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

#End Region

#Region "Protected Overridable Member"
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
			ClaimTransactionStatusId = CInt(dr("claimtransactionstatus_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		''' <summary>
		''' A deserialized object takes the id from the ClaimTransactionStatusId element; if that
		''' element is absent, the field keeps its default of zero.
		''' </summary>
		<DataMember(name:="ClaimTransactionStatusId")> Private m_ClaimTransactionStatusId As Integer
		Public Property ClaimTransactionStatusId() As Integer
			Get
				Return m_ClaimTransactionStatusId
			End Get
			Set(value As Integer)
				m_ClaimTransactionStatusId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
