' Represents one claim transaction benefit type code lookup row, holding its id and a byte-sized
' code next to the inherited description data. The row-loading override writes the backing fields
' directly and assigns the dscr column to aux.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimTransactionBenefitTypeCode : Inherits GenericDescriptionSystemObject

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
			m_ClaimTransactionBenefitTypeCodeId = CInt(dr("claimtransactionbenefittypecode_id"))
			' CStr throws on a DBNull dscr, unlike the Convert.ToString reads used in other lookup
			' classes.
			aux = CStr(dr("dscr"))
			' CByte throws OverflowException for a code outside 0 to 255; for example, 300 fails.
			m_Code = CByte(dr("code"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimTransactionBenefitTypeCodeId")> Private m_ClaimTransactionBenefitTypeCodeId As Integer
		Public Property ClaimTransactionBenefitTypeCodeId() As Integer
			Get
				Return m_ClaimTransactionBenefitTypeCodeId
			End Get
			Set(value As Integer)
				m_ClaimTransactionBenefitTypeCodeId = value
			End Set
		End Property

		''' <summary>
		''' The serialized member name is lowercase code, not Code, so the wire element differs in
		''' case from the property name.
		''' </summary>
		<DataMember(name:="code")> Private m_Code As Byte
		Public Property Code() As Byte
			Get
				Return m_Code
			End Get
			Set(value As Byte)
				m_Code = value
			End Set
		End Property

#End Region

	End Class
End Namespace
