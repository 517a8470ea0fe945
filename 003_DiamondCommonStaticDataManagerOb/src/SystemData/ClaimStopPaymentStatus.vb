' Represents one claim stop payment status lookup row, adding its integer id to the inherited
' description data and exposing that id as a data contract member.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimStopPaymentStatus : Inherits GenericDescriptionSystemObject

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
			' The id comes from the abbreviated claimstoppmtstatus_id column, so the row passed in
			' must carry that exact name with a non-null value.
			ClaimStopPaymentStatusId = CInt(dr("claimstoppmtstatus_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		<DataMember(name:="ClaimStopPaymentStatusId")> Private m_ClaimStopPaymentStatusId As Integer
		Public Property ClaimStopPaymentStatusId() As Integer
			Get
				Return m_ClaimStopPaymentStatusId
			End Get
			Set(value As Integer)
				m_ClaimStopPaymentStatusId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
