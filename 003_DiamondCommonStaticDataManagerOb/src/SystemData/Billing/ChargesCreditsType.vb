' Holds one billing charge or credit type lookup row: an id and a category, both typed as billing
' enums, a payment order, a status, links to an endorsement type and a premium audit type, a print
' description and a set of fee-kind flags. Each constructor passes its row to
' GenericDescriptionSystemObject, and the LoadObjectSpecificFromDataRow override reads fifteen
' columns into properties backed by DataMember fields. Two of the ids are stored in Integer fields
' but exposed as the charges-credits enum, so they serialize as plain numbers while callers see
' enum values. The class only carries the flags; no code here combines them or checks them against
' each other.
Imports System.Runtime.Serialization

Namespace SystemData.Billing

#Region "Support"
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ChargesCreditsType
        Inherits GenericDescriptionSystemObject
        Public Sub New()
            MyBase.New()
        End Sub
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Stored as an Integer although the property is the charges-credits enum. The getter and
        ''' setter convert between the two, and the serialized value is the number.
        ''' </summary>
        <DataMember(Name:="BillingChargesCreditsTypeId")> Private m_BillingChargesCreditsTypeId As Integer
        <DataMember(Name:="BillingChargeTypeCategoryId")> Private m_BillingChargeTypeCategoryId As Diamond.Common.Enums.Billing.BillingChargeTypeCategory
        ''' <summary>
        ''' A plain integer read from payment_order; nothing here sorts by it or checks it for
        ''' duplicates.
        ''' </summary>
        <DataMember(Name:="PaymentOrder")> Private m_PaymentOrder As Integer
        <DataMember(Name:="Status")> Private m_Status As Boolean
        ''' <summary>
        ''' This id stays an Integer end to end, unlike PremiumAuditChargesCreditsTypeId below,
        ''' which is exposed as the enum.
        ''' </summary>
        <DataMember(Name:="EndorsementChargesCreditsTypeId")> Private m_EndorsementChargesCreditsTypeId As Integer
        <DataMember(Name:="LoadField")> Private m_LoadField As Boolean
        ''' <summary>
        ''' Serialized separately from any description the base class carries.
        ''' </summary>
        <DataMember(Name:="PrintDescription")> Private m_PrintDescription As String
        <DataMember(Name:="IsInitialInstallmentFee")> Private m_IsInitialInstallmentFee As Boolean
        <DataMember(Name:="IsFlatFee")> Private m_IsFlatFee As Boolean
        <DataMember(Name:="IsStaticFee")> Private m_IsStaticFee As Boolean
        <DataMember(Name:="IsPerInstallmentFee")> Private m_IsPerInstallmentFee As Boolean
        <DataMember(Name:="FlatCancelWaive")> Private m_FlatCancelWaive As Boolean
        <DataMember(Name:="IsPercentOfPremiumFee")> Private m_IsPercentOfPremiumFee As Boolean
        ''' <summary>
        ''' Like the id field above, this Integer is exposed through its property as the
        ''' charges-credits enum.
        ''' </summary>
        <DataMember(Name:="PremiumAuditChargesCreditsTypeId")> Private m_PremiumAuditChargesCreditsTypeId As Integer
        <DataMember(Name:="IsVariableInstallmentFee")> Private m_IsVariableInstallmentFee As Boolean

#Region "Support"
        ''' <summary>
        ''' Each of the fifteen columns must exist, since a missing name makes the row indexer raise
        ''' ArgumentException. A DBNull in any column except print_description throws
        ''' InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)

            ' The enum value produced by CType is stored back into the Integer field by the
            ' setter, so any numeric id passes through unchanged.
            BillingChargesCreditsTypeId = CType(dr("billingchargescreditstype_id"), Diamond.Common.Enums.Billing.BillingChargesCreditsType)
            BillingChargeTypeCategoryId = CType(dr("billingchargetypecategory_id"), Diamond.Common.Enums.Billing.BillingChargeTypeCategory)
            ' CInt rounds a fractional order to the nearest even integer, so 1.5 becomes 2 and 2.5
            ' also becomes 2.
            PaymentOrder = CInt(dr("payment_order"))
            ' Convert.ToBoolean maps any non-zero number to True, so 0 is the only numeric value
            ' that gives False.
            Status = Convert.ToBoolean(dr("status"))
            EndorsementChargesCreditsTypeId = CInt(dr("endorsementchargescreditstype_id"))
            LoadField = Convert.ToBoolean(dr("loadfield"))
            ' DBNull becomes an empty string here rather than Nothing, which makes this the one
            ' column of the fifteen that tolerates a null.
            PrintDescription = dr("print_description").ToString()
            IsInitialInstallmentFee = Convert.ToBoolean(dr("is_initial_installment_fee"))
            IsFlatFee = Convert.ToBoolean(dr("is_flat_fee"))
            IsStaticFee = Convert.ToBoolean(dr("is_static_fee"))
            IsPerInstallmentFee = Convert.ToBoolean(dr("is_per_installment_fee"))
            FlatCancelWaive = Convert.ToBoolean(dr("flat_cancel_waive"))
            IsPercentOfPremiumFee = Convert.ToBoolean(dr("is_percent_of_premium_fee"))
            ' The column name is not derived from the property name, so the two must be kept in
            ' step by hand if either is renamed.
            PremiumAuditChargesCreditsTypeId = CType(dr("premium_audit_billingchargescreditstype_id"), Diamond.Common.Enums.Billing.BillingChargesCreditsType)
            IsVariableInstallmentFee = Convert.ToBoolean(dr("is_variable_installment_fee"))
        End Sub
#End Region

        ''' <summary>
        ''' Returns the stored Integer as the enum, and a number with no named member comes back as
        ''' that raw value.
        ''' </summary>
        Public Property BillingChargesCreditsTypeId() As Diamond.Common.Enums.Billing.BillingChargesCreditsType
            Get
                Return m_BillingChargesCreditsTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingChargesCreditsType)
                m_BillingChargesCreditsTypeId = value
            End Set
        End Property

        Public Property BillingChargeTypeCategoryId() As Diamond.Common.Enums.Billing.BillingChargeTypeCategory
            Get
                Return m_BillingChargeTypeCategoryId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingChargeTypeCategory)
                m_BillingChargeTypeCategoryId = value
            End Set
        End Property

        Public Property PaymentOrder() As Integer
            Get
                Return m_PaymentOrder
            End Get
            Set(ByVal value As Integer)
                m_PaymentOrder = value
            End Set
        End Property

        Public Property Status() As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                m_Status = value
            End Set
        End Property

        Public Property EndorsementChargesCreditsTypeId() As Integer
            Get
                Return m_EndorsementChargesCreditsTypeId
            End Get
            Set(ByVal value As Integer)
                m_EndorsementChargesCreditsTypeId = value
            End Set
        End Property

        Public Property LoadField() As Boolean
            Get
                Return m_LoadField
            End Get
            Set(ByVal value As Boolean)
                m_LoadField = value
            End Set
        End Property

        Public Property PrintDescription() As String
            Get
                Return m_PrintDescription
            End Get
            Set(ByVal value As String)
                m_PrintDescription = value
            End Set
        End Property

        Public Property IsInitialInstallmentFee() As Boolean
            Get
                Return m_IsInitialInstallmentFee
            End Get
            Set(ByVal value As Boolean)
                m_IsInitialInstallmentFee = value
            End Set
        End Property

        Public Property IsFlatFee() As Boolean
            Get
                Return m_IsFlatFee
            End Get
            Set(ByVal value As Boolean)
                m_IsFlatFee = value
            End Set
        End Property

        Public Property IsStaticFee() As Boolean
            Get
                Return m_IsStaticFee
            End Get
            Set(ByVal value As Boolean)
                m_IsStaticFee = value
            End Set
        End Property
        Public Property IsPerInstallmentFee() As Boolean
            Get
                Return m_IsPerInstallmentFee
            End Get
            Set(ByVal value As Boolean)
                m_IsPerInstallmentFee = value
            End Set
        End Property

        Public Property FlatCancelWaive() As Boolean
            Get
                Return m_FlatCancelWaive
            End Get
            Set(ByVal value As Boolean)
                m_FlatCancelWaive = value
            End Set
        End Property

        Public Property IsPercentOfPremiumFee() As Boolean
            Get
                Return m_IsPercentOfPremiumFee
            End Get
            Set(ByVal value As Boolean)
                m_IsPercentOfPremiumFee = value
            End Set
        End Property

        Public Property PremiumAuditChargesCreditsTypeId() As Diamond.Common.Enums.Billing.BillingChargesCreditsType
            Get
                Return m_PremiumAuditChargesCreditsTypeId
            End Get
            Set(ByVal value As Diamond.Common.Enums.Billing.BillingChargesCreditsType)
                m_PremiumAuditChargesCreditsTypeId = value
            End Set
        End Property

        Public Property IsVariableInstallmentFee() As Boolean
            Get
                Return m_IsVariableInstallmentFee
            End Get
            Set(ByVal value As Boolean)
                m_IsVariableInstallmentFee = value
            End Set
        End Property
    End Class

#End Region

End Namespace
