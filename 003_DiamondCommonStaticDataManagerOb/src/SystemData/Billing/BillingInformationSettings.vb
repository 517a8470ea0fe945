' Carries the billing settings stored in one database row: default bill method, pay plan, bill-to
' and policy term ids, plus three Disable flags. The DataRow and DataRowView constructors pass the
' row to the inherited base. The overridden LoadObjectSpecificFromDataRow reads the eight columns
' into plain field-backed properties. The DataMember attributes on the fields decide what is
' serialized.
Imports System.Runtime.Serialization

Namespace SystemData.Billing
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class BillingInformationSettings
		Inherits GenericSystemObject

		<DataMember(Name:="CompanyStateLobId")> _
		Private m_CompanyStateLobId As Integer

		<DataMember(Name:="BillMethodId")> _
		Private m_BillMethodId As Integer

		<DataMember(Name:="DisableBillMethod")> _
		Private m_DisableBillMethod As Boolean

		<DataMember(Name:="DisablePayPlan")> _
		Private m_DisablePayPlan As Boolean

		<DataMember(Name:="DefaultBillingPayPlanId")> _
		Private m_DefaultBillingPayPlanId As Integer

		<DataMember(Name:="DisableBillTo")> _
		Private m_DisableBillTo As Boolean

		<DataMember(Name:="DefaultBillToId")> _
		Private m_DefaultBillToId As Integer

		<DataMember(Name:="PolicyTermId")> _
		Private m_PolicyTermId As Integer

		Public Sub New()
		End Sub

		''' <summary>
		''' The view is reduced to its underlying Row, so both row constructors reach the same base
		''' overload.
		''' </summary>
		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv.Row)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' No column is checked for DBNull: CInt and Convert.ToBoolean throw
			' InvalidCastException on a null value, and a missing column name throws
			' ArgumentException, so the query must return all eight columns non-null.
			CompanyStateLobId = CInt(dr("companystatelob_id"))
			BillMethodId = CInt(dr("billmethod_id"))
			' Convert.ToBoolean takes a bit value as it is and maps a number to True when it is
			' non-zero, e.g. 2 gives True and 0 gives False.
			DisableBillMethod = Convert.ToBoolean(dr("disable_billmethod"))
			DisablePayPlan = Convert.ToBoolean(dr("disable_payplan"))
			DefaultBillingPayPlanId = CInt(dr("default_billingpayplan_id"))
			DisableBillTo = Convert.ToBoolean(dr("disable_billto"))
			DefaultBillToId = CInt(dr("default_billto_id"))
			PolicyTermId = CInt(dr("policyterm_id"))

		End Sub

		Public Property CompanyStateLobId() As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(value As Integer)
				m_CompanyStateLobId = value
			End Set
		End Property

		Public Property BillMethodId() As Integer
			Get
				Return m_BillMethodId
			End Get
			Set(value As Integer)
				m_BillMethodId = value
			End Set
		End Property

		Public Property DisableBillMethod() As Boolean
			Get
				Return m_DisableBillMethod
			End Get
			Set(ByVal value As Boolean)
				m_DisableBillMethod = value
			End Set
		End Property

		Public Property DisablePayPlan() As Boolean
			Get
				Return m_DisablePayPlan
			End Get
			Set(ByVal value As Boolean)
				m_DisablePayPlan = value
			End Set
		End Property

		Public Property DefaultBillingPayPlanId() As Integer
			Get
				Return m_DefaultBillingPayPlanId
			End Get
			Set(ByVal value As Integer)
				m_DefaultBillingPayPlanId = value
			End Set
		End Property

		Public Property DisableBillTo() As Boolean
			Get
				Return m_DisableBillTo
			End Get
			Set(ByVal value As Boolean)
				m_DisableBillTo = value
			End Set
		End Property

		Public Property DefaultBillToId() As Integer
			Get
				Return m_DefaultBillToId
			End Get
			Set(ByVal value As Integer)
				m_DefaultBillToId = value
			End Set
		End Property

		Public Property PolicyTermId() As Integer
			Get
				Return m_PolicyTermId
			End Get
			Set(ByVal value As Integer)
				m_PolicyTermId = value
			End Set
		End Property

	End Class
End Namespace
