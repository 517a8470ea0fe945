' Represents one claim transaction payment correction reason lookup row. It reads its id and sets
' the inherited Description from dscr; only the id is declared in this class.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimTransactionPaymentCorrectionReason : Inherits GenericDescriptionSystemObject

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
			ClaimTransactionPaymentCorrectionReasonId = CInt(dr("claimtransactionpaymentcorrectionreason_id"))
			' Convert.ToString turns a DBNull dscr into an empty string, so this line does not
			' throw on a null description, unlike the CInt read above it.
			Description = Convert.ToString(dr("dscr"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimTransactionPaymentCorrectionReasonId")> Private m_ClaimTransactionPaymentCorrectionReasonId As Integer
		Public Property ClaimTransactionPaymentCorrectionReasonId() As Integer
			Get
				Return m_ClaimTransactionPaymentCorrectionReasonId
			End Get
			Set(value As Integer)
				m_ClaimTransactionPaymentCorrectionReasonId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
