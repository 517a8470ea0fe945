' Represents one claim stop payment reason lookup row: the inherited base carries the description
' data, and this class adds the integer id read from claimstoppmtreason_id for data contract
' serialization.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace SystemData
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> Public Class ClaimStopPaymentReason : Inherits GenericDescriptionSystemObject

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
			ClaimStopPaymentReasonId = CInt(dr("claimstoppmtreason_id"))
		End Sub
#End Region

#Region "Serializable Properties"

		''' <summary>
		''' The serialized member name is ClaimStopPaymentReasonId, which matches the property
		''' rather than the abbreviated column name.
		''' </summary>
		<DataMember(name:="ClaimStopPaymentReasonId")> Private m_ClaimStopPaymentReasonId As Integer
		Public Property ClaimStopPaymentReasonId() As Integer
			Get
				Return m_ClaimStopPaymentReasonId
			End Get
			Set(value As Integer)
				m_ClaimStopPaymentReasonId = value
			End Set
		End Property

#End Region

	End Class
End Namespace
