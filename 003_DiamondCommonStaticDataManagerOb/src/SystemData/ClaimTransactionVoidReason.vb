' Represents one claim transaction void reason lookup row, adding an integer id and an enabled
' flag to the inherited description data. The row-loading override fills both, and each is carried
' as a data contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimTransactionVoidReason : Inherits GenericDescriptionSystemObject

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
			ClaimTransactionVoidReasonId = CInt(dr("claimtransactionvoidreason_id"))
			' CBool converts a bit or numeric column, turning any nonzero value into True. It
			' throws on DBNull, just as Convert.ToBoolean does in the sibling classes.
			Enabled = CBool(dr("enabled"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimTransactionVoidReasonId")> Private m_ClaimTransactionVoidReasonId As Integer
		Public Property ClaimTransactionVoidReasonId() As Integer
			Get
				Return m_ClaimTransactionVoidReasonId
			End Get
			Set(value As Integer)
				m_ClaimTransactionVoidReasonId = value
			End Set
		End Property

		<DataMember(name:="Enabled")> Private m_Enabled As Boolean
		Public Property Enabled() As Boolean
			Get
				Return m_Enabled
			End Get
			Set(Value As Boolean)
				m_Enabled = Value
			End Set
		End Property

#End Region

	End Class
End Namespace
