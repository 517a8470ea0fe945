Imports System
Imports System.Runtime.Serialization

Namespace VersionData
	''' <summary>
	''' Reference row for a policy term length and its renewal timing windows, counted in months or
	''' days.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class PolicyTerm
		Inherits GenericVersionObject

		<DataMember(Name:="PolicyTermId")> _
		Private m_PolicyTermId As Enums.PolicyTermLengthType

		<DataMember(Name:="Months")> _
		Private m_Months As Integer

		<DataMember(Name:="PolicyTermTypeId")> _
		Private m_PolicyTermTypeId As Enums.PolicyTermType

		<DataMember(Name:="GuaranteedRatePeriodMonths")> _
		Private m_GuaranteedRatePeriodMonths As Integer

		<DataMember(Name:="UsedByCompany")> _
		Private m_UsedByCompany As String

		<DataMember(Name:="RenewalPolicyTermId")> _
		Private m_RenewalPolicyTermId As Integer

		<DataMember(Name:="ProratePolicyTermId")> _
		Private m_ProratePolicyTermId As Integer

		<DataMember(Name:="DefaultSelection")> _
		Private m_DefaultSelection As Boolean

		''' <summary>
		''' Day counts are Short, so each window is limited to 32767 days.
		''' </summary>
		<DataMember(Name:="PreprocessRenewalLeadDays")> _
		Private m_PreprocessRenewalLeadDays As Short

		<DataMember(Name:="RenewalOfferGracePeriodDays")> _
		Private m_RenewalOfferGracePeriodDays As Short

		<DataMember(Name:="RenewalOfferUpgradeDays")> _
		Private m_RenewalOfferUpgradeDays As Short

		<DataMember(Name:="RenewalOfferLeadDays")> _
		Private m_RenewalOfferLeadDays As Short

		<DataMember(Name:="RenewalLeadDays")> _
		Private m_RenewalLeadDays As Short

		<DataMember(Name:="ManualRenewalLeadDays")> _
		Private m_ManualRenewalLeadDays As Short

		<DataMember(Name:="RenewalOfferLapseDaysForAgencyUser")> _
		Private m_RenewalOfferLapseDaysForAgencyUser As Short

		''' <summary>
		''' RenewalOfferLapseDays and the agency-user variant are separate values; neither is
		''' derived from the other here.
		''' </summary>
		<DataMember(Name:="RenewalOfferLapseDays")> _
		Private m_RenewalOfferLapseDays As Short


		Public Sub New()
			MyBase.New()
		End Sub

		Public Sub New(ByVal drv As DataRowView)
			MyBase.New(drv)
		End Sub

		Public Sub New(ByVal dr As DataRow)
			MyBase.New(dr)
		End Sub

		''' <summary>
		''' Most columns use DirectCast, which needs the boxed value to be exactly the target type.
		''' Months and the id columns must arrive as Int32, the day columns as Int16, and
		''' default_selection as Boolean. A wider or narrower column type, or DBNull, throws
		''' InvalidCastException, and each column named here must exist in the row.
		''' </summary>
		Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
			' Plain assignment converts through the enum's underlying type, so any integer column
			' type works here.
			PolicyTermId = dr("policyterm_id")
			Months = DirectCast(dr("months"), Integer)
			PolicyTermTypeId = dr("policytermtype_id")
			GuaranteedRatePeriodMonths = DirectCast(dr("guaranteedrateperiodmonths"), Integer)
			' ToString turns a DBNull column into an empty string instead of throwing, unlike the
			' casts around it.
			UsedByCompany = dr("usedbycompany").ToString
			' RenewalPolicyTermId and ProratePolicyTermId hold Integer ids, not the
			' PolicyTermLengthType enum used for PolicyTermId.
			RenewalPolicyTermId = DirectCast(dr("renewalpolicyterm_id"), Integer)
			ProratePolicyTermId = DirectCast(dr("proratepolicyterm_id"), Integer)
			' A column holding 0 or 1 as a number throws here; it must already be Boolean.
			DefaultSelection = DirectCast(dr("default_selection"), Boolean)
			PreprocessRenewalLeadDays = DirectCast(dr("preprocess_renewalleaddays"), Short)
			RenewalOfferGracePeriodDays = DirectCast(dr("renewaloffergraceperioddays"), Short)
			RenewalOfferUpgradeDays = DirectCast(dr("renewalofferupgradedays"), Short)
			RenewalOfferLeadDays = DirectCast(dr("renewalofferleaddays"), Short)
			RenewalLeadDays = DirectCast(dr("renewalleaddays"), Short)
			ManualRenewalLeadDays = DirectCast(dr("manualrenewalleaddays"), Short)
			' Column names are looked up by spelling; this one uses underscores, unlike
			' renewalleaddays above.
			RenewalOfferLapseDaysForAgencyUser = DirectCast(dr("renewal_offer_lapse_days_for_agency_user"), Short)
			RenewalOfferLapseDays = DirectCast(dr("renewal_offer_lapse_days"), Short)
		End Sub

		Public Property PolicyTermId() As enums.PolicyTermLengthType
			Get
				Return m_PolicyTermId
			End Get
			Set
				m_PolicyTermId = value
			End Set
		End Property

	    Public Property Months() As Integer
			Get
                Return m_Months
            End Get
			Set
				m_Months = value
			End Set
		End Property

        Public Property PolicyTermTypeId() As enums.PolicyTermType
            Get
                Return m_PolicyTermTypeId
            End Get
			Set
				m_PolicyTermTypeId = value
			End Set
        End Property

		Public Property GuaranteedRatePeriodMonths() As Integer
			Get
				Return m_GuaranteedRatePeriodMonths
			End Get
			Set
				m_GuaranteedRatePeriodMonths = value
			End Set
		End Property

		Public Property UsedByCompany() As String
			Get
				Return m_UsedByCompany
			End Get
			Set
				m_UsedByCompany = value
			End Set
		End Property

		'''<summary>
		''' There should be an option of Renewal not allowed - this is for policy terms that do not have a renewal option.  A policy term may have a renewal 
		'''option that is not the same policy term.  For example:
		''' If the current policy term is for 12 months and the renewal option is to renew the policy for another six month term then 
		'''the renewal term is for six months.
		'''
		'''If the policy term is for twelve months and the option is to renew for another twelve month term then 
		'''the renewal term is for twelve months.  
		''' </summary>
		Public Property RenewalPolicyTermId() As Integer
			Get
				Return m_RenewalPolicyTermId
			End Get
			Set
				m_RenewalPolicyTermId = value
			End Set
		End Property

		Public Property ProratePolicyTermId() As Integer
			Get
				Return m_ProratePolicyTermId
			End Get
			Set
				m_ProratePolicyTermId = value
			End Set
		End Property

		Public Property DefaultSelection() As Boolean
			Get
				Return m_DefaultSelection
			End Get
			Set
				m_DefaultSelection = value
			End Set
		End Property

		''' <summary>
		''' # Days prior to the renewal date to attempt to process
		''' </summary>
		Public Property PreprocessRenewalLeadDays() As Short
			Get
				Return m_PreprocessRenewalLeadDays
			End Get
			Set(ByVal value As Short)
				m_PreprocessRenewalLeadDays = value
			End Set
		End Property

		''' <summary>
		''' grace period after the expiration date in which the customer may continue the renewal or if they may continue the renewal
		''' </summary>
		Public Property RenewalOfferGracePeriodDays() As Short
			Get
				Return m_RenewalOfferGracePeriodDays
			End Get
			Set(ByVal value As Short)
				m_RenewalOfferGracePeriodDays = value
			End Set
		End Property

		''' <summary>
		''' # days prior to the expiration date to process an upgrade to a renewal offer
		''' </summary>
		Public Property RenewalOfferUpgradeDays() As Short
			Get
				Return m_RenewalOfferUpgradeDays
			End Get
			Set(ByVal value As Short)
				m_RenewalOfferUpgradeDays = value
			End Set
		End Property

		''' <summary>
		''' #of days before a renewal offer is sent out to the customer
		''' </summary>
		Public Property RenewalOfferLeadDays() As Short
			Get
				Return m_RenewalOfferLeadDays
			End Get
			Set(ByVal value As Short)
				m_RenewalOfferLeadDays = value
			End Set
		End Property

		''' <summary>
		''' Days to start job queue for renewals
		''' </summary>
		Public Property RenewalLeadDays() As Short
			Get
				Return m_RenewalLeadDays
			End Get
			Set(ByVal value As Short)
				m_RenewalLeadDays = value
			End Set
		End Property

		''' <summary>
		''' industry standard for when a policy term renewal must be processed by 
		''' </summary>
		Public Property ManualRenewalLeadDays() As Short
			Get
				Return m_ManualRenewalLeadDays
			End Get
			Set(ByVal value As Short)
				m_ManualRenewalLeadDays = value
			End Set
		End Property

		''' <summary>
		''' Days prior to the policy expiration date that the agency user can change the expiration date
		''' </summary>
		Public Property RenewalOfferLapseDaysForAgencyUser() As Short
			Get
				Return m_RenewalOfferLapseDaysForAgencyUser
			End Get
			Set(ByVal value As Short)
				m_RenewalOfferLapseDaysForAgencyUser = value
			End Set
		End Property
		''' <summary>
		''' Days prior to the policy expiration date that the policy cannot be renewed
		''' </summary>
		Public Property RenewalOfferLapseDays() As Short
			Get
				Return m_RenewalOfferLapseDays
			End Get
			Set(ByVal value As Short)
				m_RenewalOfferLapseDays = value
			End Set
		End Property

	End Class
End Namespace
