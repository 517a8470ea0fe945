' Holds one billing adjustment lookup entry, built either from a database row or through its
' properties, and passed between services by data contract serialization. The row constructors
' hand the DataRow to the inherited base. The overridden LoadObjectSpecificFromDataRow copies this
' type's own columns into the typed properties. Each private field carries a DataMember name that
' fixes its name on the wire.
Option Explicit On
Option Strict On

Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Billing


Namespace SystemData.Billing
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
Public Class Adjustment
	Inherits GenericDescriptionSystemObject

	<DataMember(Name:="BillingAdjustmentId")> _
	Private m_BillingAdjustmentId As Integer

	<DataMember(Name:="BillingCashTypeId")> _
	Private m_BillingCashTypeId As BillingCashType

	<DataMember(Name:="BillingChargesCreditsTypeId")> _
	Private m_BillingChargesCreditsTypeId As BillingChargesCreditsType

	<DataMember(Name:="Status")> _
	Private m_Status As Boolean

	''' <summary>
	''' This field is serialized under the column name rather than the property name, so clients
	''' depend on this exact string and not on ShowPolicyControl.
	''' </summary>
	<DataMember(Name:="show_policy_control_for_account_bill")> _
	Private m_ShowPolicyControl As Boolean

	Public Sub New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv.Row)
    End Sub

    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
	End Sub

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        BillingAdjustmentId = CInt(dr("billingadjustment_id"))
		' The cast passes the column's number into the enum without checking that it is a defined
		' member, and a DBNull value throws.
		BillingCashTypeId = CType(dr("billingcashtype_id"), BillingCashType)
		BillingChargesCreditsTypeId = CType(dr("billingchargescreditstype_id"), BillingChargesCreditsType)

		Status = CBool(dr("status"))
		ShowPolicyControl = CBool(dr("show_policy_control_for_account_bill"))
    End Sub

    Public Property BillingAdjustmentId() As Integer
        Get
            Return m_BillingAdjustmentId
        End Get
        Set(value As Integer)
            m_BillingAdjustmentId = value
        End Set
	End Property

	Public Property BillingCashTypeId() As BillingCashType
		Get
			Return m_BillingCashTypeId
		End Get
		Set(ByVal value As BillingCashType)
			m_BillingCashTypeId = value
		End Set
	End Property

	Public Property BillingChargesCreditsTypeId() As BillingChargesCreditsType
		Get
			Return m_BillingChargesCreditsTypeId
		End Get
		Set(value As BillingChargesCreditsType)
			m_BillingChargesCreditsTypeId = value
		End Set
	End Property

	Public Property Status() As Boolean
		Get
			Return m_Status
		End Get
		Set(value As Boolean)
			m_Status = value
		End Set
	End Property

	Public Property ShowPolicyControl() As Boolean
		Get
			Return m_ShowPolicyControl
		End Get
		Set(value As Boolean)
			m_ShowPolicyControl = value
		End Set
	End Property
End Class

End Namespace
