' Represents one claim scheduled payment cycle status lookup row, adding the
' claimscheduledpaymentcyclestatus_id value to the description data of
' GenericDescriptionSystemObject as a serializable integer.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimScheduledPaymentCycleStatus : Inherits GenericDescriptionSystemObject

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
			' A missing column makes the DataRow indexer throw ArgumentException, and a DBNull
			' value makes CInt throw InvalidCastException, so the source query must supply this
			' id.
			ClaimScheduledPaymentCycleStatusId = CInt(dr("claimscheduledpaymentcyclestatus_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimScheduledPaymentCycleStatusId")> Private m_ClaimScheduledPaymentCycleStatusId As Integer
		Public Property ClaimScheduledPaymentCycleStatusId() As Integer
			Get
				Return m_ClaimScheduledPaymentCycleStatusId
			End Get
			Set(value As Integer)
				m_ClaimScheduledPaymentCycleStatusId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
