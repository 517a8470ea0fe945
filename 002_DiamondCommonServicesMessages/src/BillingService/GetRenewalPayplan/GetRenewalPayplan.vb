' Message types for looking up a renewal pay plan. RequestData sends a BillingPayPlanId, a
' PolicyTermId, a BillMethodId, a CompanyStateLobId, an agencyID and the renewal effective date,
' and ResponseData returns a single RenewalPayplanID. Request and Response wrap these data classes
' as WCF message contracts named by their wrapper attributes. Members holding their default are
' omitted from the message.
Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports System.ServiceModel

Namespace BillingService.GetRenewalPayplan

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)> Private m_BillingPayPlanId As Int32
		Public Property [BillingPayPlanId] As Int32
			Get
				Return Me.m_BillingPayPlanId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillingPayPlanId = value
			End Set
		End Property

		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> Private m_PolicyTermId As Int32
		Public Property [PolicyTermId] As Int32
			Get
				Return Me.m_PolicyTermId
			End Get
			Set(ByVal value As Int32)
				Me.m_PolicyTermId = value
			End Set
		End Property

		<DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Private m_BillMethodId As Int32
		Public Property [BillMethodId] As Int32
			Get
				Return Me.m_BillMethodId
			End Get
			Set(ByVal value As Int32)
				Me.m_BillMethodId = value
			End Set
		End Property

		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Private m_CompanyStateLobId As Int32
		Public Property [CompanyStateLobId] As Int32
			Get
				Return Me.m_CompanyStateLobId
			End Get
			Set(ByVal value As Int32)
				Me.m_CompanyStateLobId = value
			End Set
		End Property

		<DataMember(Name:="agencyID", EmitDefaultValue:=False)> Private m_agencyID As Int32
		Public Property [agencyID] As Int32
			Get
				Return Me.m_agencyID
			End Get
			Set(ByVal value As Int32)
				Me.m_agencyID = value
			End Set
		End Property

		''' <summary>
		''' If the date is left at its default (Nothing for a reference type), it is not written and
		''' the service gets that same default.
		''' </summary>
		<DataMember(Name:="renewalEffectiveDate", EmitDefaultValue:=False)> Private m_renewalEffectiveDate As Common.Objects.InsDateTime
		Public Property [renewalEffectiveDate] As Common.Objects.InsDateTime
			Get
				Return Me.m_renewalEffectiveDate
			End Get
			Set(ByVal value As Common.Objects.InsDateTime)
				Me.m_renewalEffectiveDate = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.GetRenewalPayplan

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A returned id of 0 is not emitted, so the caller reads 0 whether the service set 0 or
		''' never set the member.
		''' </summary>
		<DataMember(Name:="RenewalPayplanID", EmitDefaultValue:=False)> Private m_RenewalPayplanID As Int32
		Public Property [RenewalPayplanID] As Int32
			Get
				Return Me.m_RenewalPayplanID
			End Get
			Set(ByVal value As Int32)
				Me.m_RenewalPayplanID = value
			End Set
		End Property
	End Class
End Namespace

Namespace BillingService.GetRenewalPayplan

	<MessageContract(WrapperName:="GetRenewalPayplan.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
End Namespace

Namespace BillingService.GetRenewalPayplan

	<MessageContract(WrapperName:="GetRenewalPayplan.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
