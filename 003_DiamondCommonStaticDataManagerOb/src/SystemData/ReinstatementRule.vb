' Carries one reinstatement rule between the database and service callers as a serializable
' object. A caller either builds it empty and sets properties, or passes a DataRow or DataRowView,
' which the constructors forward to the GenericSystemObject base; the
' LoadObjectSpecificFromDataRow override copies each named column onto its property. The
' DataMember attributes sit on the private fields, so data-contract serialization reads and writes
' those fields directly and never runs the property accessors. No member checks a value or relates
' one value to another, so the object keeps whatever the row or caller gave it.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData

Namespace SystemData

    <Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ReinstatementRule
        Inherits GenericSystemObject

#Region " Member Variables "

        ''' <summary>
        ''' The contract name is spelled ReinstatmentRulesId, unlike the field or property, and
        ''' serialized messages carry that exact spelling; renaming it would stop existing callers
        ''' from matching the member.
        ''' </summary>
        <DataMember(Name:="ReinstatmentRulesId")> Private m_ReinstatementRulesId As Integer
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <DataMember(Name:="ReinstatementFee")> Private m_ReinstatementFee As Boolean
        ''' <summary>
        ''' EffectiveDate and ExpirationDate are plain Date values, and nothing enforces an order
        ''' between them; the empty constructor leaves both at the default Date value.
        ''' </summary>
        <DataMember(Name:="EffectiveDate")> Private m_EffectiveDate As Date
        <DataMember(Name:="ExpirationDate")> Private m_ExpirationDate As Date
        <DataMember(Name:="AddInstallmentsDueSinceCancel")> Private m_AddInstallmentsDueSinceCancel As Boolean
        <DataMember(Name:="AddScheduledInstallments")> Private m_AddScheduledInstallments As Boolean
        <DataMember(Name:="AutomaticallyReinstate")> Private m_AutomaticallyReinstate As Boolean
        ''' <summary>
        ''' Kept exactly as the row or caller supplies it; nothing here bounds it or decides whether
        ''' it is held as a fraction or as a whole-number percentage.
        ''' </summary>
        <DataMember(Name:="RequiredReinstatePercentage")> Private m_RequiredReinstatePercentage As Decimal
        <DataMember(Name:="ShowOnAgencyWeb")> Private m_ShowOnAgencyWeb As Boolean
        <DataMember(Name:="ScheduledInstallmentDays")> Private m_ScheduledInstallmentDays As Integer
        <DataMember(Name:="AddAmountDueBeforeCancellation")> Private m_AddAmountDueBeforeCancellation As Boolean
        <DataMember(Name:="ReinstateWithLapse")> Private m_ReinstateWithLapse As Boolean
        <DataMember(Name:="ShowFullAmountWithoutLapse")> Private m_ShowFullAmountWithoutLapse As Boolean
#End Region

#Region " Public Methods "

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Unwraps the view to its underlying DataRow, so both row-based constructors reach the
        ''' base through the same DataRow path.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region " Private Methods & Functions "

#End Region

#Region " Public Properties "

        Public Property ReinstatementRulesId() As Integer
            Get
                Return m_ReinstatementRulesId
            End Get
            Set(ByVal Value As Integer)
                m_ReinstatementRulesId = Value
            End Set
        End Property
        Public Property CompanyStateLobId() As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                m_CompanyStateLobId = Value
            End Set
        End Property
        Public Property ReinstatementFee() As Boolean
            Get
                Return m_ReinstatementFee
            End Get
            Set(ByVal Value As Boolean)
                m_ReinstatementFee = Value
            End Set
        End Property
        Public Property EffectiveDate() As Date
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As Date)
                m_EffectiveDate = Value
            End Set
        End Property
        Public Property ExpirationDate() As Date
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal Value As Date)
                m_ExpirationDate = Value
            End Set
        End Property
        Public Property AddInstallmentsDueSinceCancel() As Boolean
            Get
                Return m_AddInstallmentsDueSinceCancel
            End Get
            Set(ByVal Value As Boolean)
                m_AddInstallmentsDueSinceCancel = Value
            End Set
        End Property
        Public Property AddScheduledInstallments() As Boolean
            Get
                Return m_AddScheduledInstallments
            End Get
            Set(ByVal Value As Boolean)
                m_AddScheduledInstallments = Value
            End Set
        End Property
        Public Property AutomaticallyReinstate() As Boolean
            Get
                Return m_AutomaticallyReinstate
            End Get
            Set(ByVal Value As Boolean)
                m_AutomaticallyReinstate = Value
            End Set
        End Property
        Public Property RequiredReinstatePercentage() As Decimal
            Get
                Return m_RequiredReinstatePercentage
            End Get
            Set(ByVal Value As Decimal)
                m_RequiredReinstatePercentage = Value
            End Set
        End Property
        Public Property ShowOnAgencyWeb() As Boolean
            Get
                Return m_ShowOnAgencyWeb
            End Get
            Set(ByVal Value As Boolean)
                m_ShowOnAgencyWeb = Value
            End Set
        End Property
        Public Property ScheduledInstallmentDays() As Integer
            Get
                Return m_ScheduledInstallmentDays
            End Get
            Set(ByVal Value As Integer)
                m_ScheduledInstallmentDays = Value
            End Set
        End Property
        Public Property AddAmountDueBeforeCancellation() As Boolean
            Get
                Return m_AddAmountDueBeforeCancellation
            End Get
            Set(ByVal Value As Boolean)
                m_AddAmountDueBeforeCancellation = Value
            End Set
        End Property
        Public Property ReinstateWithLapse() As Boolean
            Get
                Return m_ReinstateWithLapse
            End Get
            Set(ByVal Value As Boolean)
                m_ReinstateWithLapse = Value
            End Set
        End Property
        Public Property ShowFullAmountWithoutLapse() As Boolean
            Get
                Return m_ShowFullAmountWithoutLapse
            End Get
            Set(ByVal Value As Boolean)
                m_ShowFullAmountWithoutLapse = Value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Overrides the base hook that reads this type's own columns. Each column is fetched by
        ''' name, so a renamed or missing column makes DataRow.Item throw. A DBNull in any column
        ''' makes its CInt, CDate, CDec or Convert.ToBoolean conversion throw InvalidCastException.
        ''' Properties are assigned in column order, so a failure partway through leaves the earlier
        ''' properties set and the later ones at their defaults.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ReinstatementRulesId = CInt(dr.Item("reinstatementrules_id"))
            CompanyStateLobId = CInt(dr.Item("companystatelob_id"))
            ' Convert.ToBoolean passes a Boolean (bit) value through and maps numbers by a zero
            ' test, so 1 gives True and 0 gives False. It parses the strings True and False, but a
            ' string such as 1 throws FormatException.
            ReinstatementFee = Convert.ToBoolean(dr.Item("reinstatement_fee"))
            ' CDate returns a DateTime value unchanged; only a string value would be parsed, and
            ' that uses the current culture.
            EffectiveDate = CDate(dr.Item("effective_date"))
            ExpirationDate = CDate(dr.Item("expiration_date"))
            AddInstallmentsDueSinceCancel = Convert.ToBoolean(dr.Item("add_installments_due_since_cancel"))
            AddScheduledInstallments = Convert.ToBoolean(dr.Item("add_scheduled_installments"))
            AutomaticallyReinstate = Convert.ToBoolean(dr.Item("automatically_reinstate"))
            ' CDec keeps the column's decimal digits, so a stored 12.50 comes back as 12.50 with
            ' no rounding.
            RequiredReinstatePercentage = CDec(dr.Item("required_reinstate_percentage"))
            ShowOnAgencyWeb = Convert.ToBoolean(dr.Item("show_on_agency_web"))
            ' CInt rounds a non-integral numeric value to the nearest even integer, so 2.5 becomes
            ' 2 and 3.5 becomes 4; an integer column passes through unchanged.
            ScheduledInstallmentDays = CInt(dr.Item("scheduled_installment_days"))
            AddAmountDueBeforeCancellation = Convert.ToBoolean(dr.Item("add_amount_due_before_cancellation"))
            ReinstateWithLapse = Convert.ToBoolean(dr.Item("reinstate_with_lapse"))
            ShowFullAmountWithoutLapse = Convert.ToBoolean(dr.Item("show_full_amount_without_lapse"))
        End Sub

    End Class

End Namespace
