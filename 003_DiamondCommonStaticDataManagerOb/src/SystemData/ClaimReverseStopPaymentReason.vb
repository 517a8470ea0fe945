' Represents one claim reverse stop payment reason lookup row. It holds its id beside the
' description data inherited from GenericDescriptionSystemObject and serializes it under the
' shared data contract namespace.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimReverseStopPaymentReason : Inherits GenericDescriptionSystemObject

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
			' The column name is the abbreviated claimreversestoppmtreason_id, unlike the property
			' name, so a change to the column name in a query must be made here too.
			ClaimReverseStopPaymentReasonId = CInt(dr("claimreversestoppmtreason_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimReverseStopPaymentReasonId")> Private m_ClaimReverseStopPaymentReasonId As Integer
		Public Property ClaimReverseStopPaymentReasonId() As Integer
			Get
				Return m_ClaimReverseStopPaymentReasonId
			End Get
			Set(value As Integer)
				m_ClaimReverseStopPaymentReasonId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
