' Represents one claim transaction payee pay-to-the-order-of item lookup row, adding its integer
' id to the description data of GenericDescriptionSystemObject and serializing that id as a data
' contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimTransactionPayeePayToTheOrderOfItem : Inherits GenericDescriptionSystemObject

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
			' The id is read from the abbreviated claimtransactionpayeepttooitems_id column and
			' must be non-null for CInt to succeed.
			ClaimTransactionPayeePayToTheOrderOfItemsId = CInt(dr("claimtransactionpayeepttooitems_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		''' <summary>
		''' The property and the DataMember name both use the plural Items even though the class
		''' name is singular, so serialized data carries that plural name.
		''' </summary>
		<DataMember(name:="ClaimTransactionPayeePayToTheOrderOfItemsId")> Private m_ClaimTransactionPayeePayToTheOrderOfItemsId As Integer
		Public Property ClaimTransactionPayeePayToTheOrderOfItemsId() As Integer
			Get
				Return m_ClaimTransactionPayeePayToTheOrderOfItemsId
			End Get
			Set(value As Integer)
				m_ClaimTransactionPayeePayToTheOrderOfItemsId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
