Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' The renewal offer of a policy, one per renewal version; its installments are the
    ''' RenewalOfferInstallmentDetail rows with the same policy_id and renewal_ver.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
        DataTable("Connection_Company", "RenewalOffer", "", {"policy_id", "renewal_ver"})>
    Public Class RenewalOffer
        Inherits InsTableObject

#Region " Fields "
        ''' <summary>
        ''' policy_id and renewal_ver are the two column names listed at the end of the DataTable
        ''' attribute above. Keep these DataField names identical to that list if either is renamed.
        ''' </summary>
        <DataField("policy_id"), DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Protected m_PolicyId As Int32

        <DataField("renewal_ver"), DataMember(Name:="RenewalVersion", EmitDefaultValue:=False)>
        Protected m_RenewalVersion As Int32

        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero id is not written to the payload at all. The reader
        ''' still sees 0, because that is the Int32 default.
        ''' </summary>
        <DataField("billingpayplan_id"), DataMember(Name:="BillingPayPlanId", EmitDefaultValue:=False)>
        Protected m_BillingPayPlanId As Int32

        ''' <summary>
        ''' A zero Amount is also left out of the payload and reads back as 0D. Only non-zero
        ''' amounts take space in the payload.
        ''' </summary>
        <DataField("amount"), DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Protected m_Amount As [Decimal]

#End Region

#Region " Properties "
        Public Property PolicyId() As Int32
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Int32)
                ' The third argument is the DataMember name, which here matches the property name.
                ' The change is recorded under this text, so keep it in step if the DataMember
                ' Name is renamed.
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property RenewalVersion() As Int32
            Get
                Return m_RenewalVersion
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_RenewalVersion, value, "RenewalVersion")
            End Set
        End Property

        Public Property BillingPayPlanId() As Int32
            Get
                Return m_BillingPayPlanId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BillingPayPlanId, value, "BillingPayPlanId")
            End Set
        End Property

        ''' <summary>
        ''' Amount has no rounding or range check here. Whatever value is passed in is handed
        ''' straight to SetFieldValue.
        ''' </summary>
        Public Property Amount() As [Decimal]
            Get
                Return m_Amount
            End Get
            Set(ByVal value As [Decimal])
                SetFieldValue(m_Amount, value, "Amount")
            End Set
        End Property

#End Region
    End Class

End Namespace
