' Holds one set of reinstatement settings as a table-backed data contract object derived from
' InsTableObject. Fourteen fields each pair a DataField name with a DataMember name, and every
' setter goes through the base SetFieldValue helper. The DataTable attribute gives
' reinstatementrules_id both as its third argument and in its key array, and DataFieldMissing
' lists added_date and pcadded_date. The serialization hooks touch only the two InsDateTime
' fields, moving an empty date to its nothing state for writing and back to empty afterwards.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Configuration

<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
 DataTable("Connection_Company", "ReinstatementRules", "reinstatementrules_id", New String() {"reinstatementrules_id"}), _
 DataFieldMissing("added_date", "pcadded_date")> _
Public Class ReinstatementRules
    Inherits InsTableObject

#Region "Fields"

#Region " Fields - Protected "
    ''' <summary>
    ''' The DataMember spelling ReinstatementRulesId differs in casing from the property
    ''' ReinstatementrulesId. The setter passes the DataMember spelling to SetFieldValue.
    ''' </summary>
    <DataField("reinstatementrules_id")> _
<DataMember(Name:="ReinstatementRulesId", EmitDefaultValue:=False)> _
    Protected m_ReinstatementRulesId As Integer
    <DataField("companystatelob_id")> _
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> _
    Protected m_CompanyStateLobId As Integer
    ''' <summary>
    ''' The column add_amount_due_before_cancellation is published as AmountDueBeforeCancellation
    ''' without the add_ prefix, while AddInstallmentsDueSinceCancel keeps it. Keep each side's name
    ''' as it stands when changing the other.
    ''' </summary>
    <DataField("add_amount_due_before_cancellation")> _
    <DataMember(Name:="AmountDueBeforeCancellation", EmitDefaultValue:=False)> _
    Protected m_AmountDueBeforeCancellation As Boolean
    ''' <summary>
    ''' This is stored as a Boolean, so it records only whether the fee applies, not an amount.
    ''' </summary>
    <DataField("reinstatement_fee")> _
    <DataMember(Name:="ReinstatementFee", EmitDefaultValue:=False)> _
    Protected m_ReinstatementFee As Boolean
    <DataField("effective_date")> _
    <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
    Protected m_EffectiveDate As InsDateTime
    <DataField("expiration_date")> _
    <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
    Protected m_ExpirationDate As InsDateTime
    <DataField("add_installments_due_since_cancel")> _
    <DataMember(Name:="AddInstallmentsDueSinceCancel", EmitDefaultValue:=False)> _
    Protected m_AddInstallmentsDueSinceCancel As Boolean
    <DataField("add_scheduled_installments")> _
    <DataMember(Name:="AddScheduledInstallments", EmitDefaultValue:=False)> _
    Protected m_AddScheduledInstallments As Boolean
    ''' <summary>
    ''' Stored as a Byte, so the day count ranges from 0 to 255. A value of 0 is left out of the
    ''' output under EmitDefaultValue:=False and reads back as 0.
    ''' </summary>
    <DataField("scheduled_installment_days")> _
    <DataMember(Name:="ScheduledInstallmentDays", EmitDefaultValue:=False)> _
    Protected m_ScheduledInstallmentDays As Byte
    <DataField("automatically_reinstate")> _
    <DataMember(Name:="AutomaticallyReinstate", EmitDefaultValue:=False)> _
    Protected m_AutomaticallyReinstate As Boolean
    ''' <summary>
    ''' The setter has no range check. The column required_reinstate_percentage is published as
    ''' PercentageRequiredForReinstate.
    ''' </summary>
    <DataField("required_reinstate_percentage")> _
    <DataMember(Name:="PercentageRequiredForReinstate", EmitDefaultValue:=False)> _
    Protected m_PercentageRequiredForReinstate As Decimal
    <DataField("show_on_agency_web")> _
    <DataMember(Name:="ShowOnAgencyWeb", EmitDefaultValue:=False)> _
    Protected m_ShowOnAgencyWeb As Boolean
    ''' <summary>
    ''' ReinstateWithLapse and ShowFullAmountWithoutLapse are independent flags, and nothing in this
    ''' class keeps them consistent with each other.
    ''' </summary>
    <DataField("reinstate_with_lapse")> _
    <DataMember(Name:="ReinstateWithLapse", EmitDefaultValue:=False)> _
    Protected m_ReinstateWithLapse As Boolean
    <DataField("show_full_amount_without_lapse")> _
    <DataMember(Name:="ShowFullAmountWithoutLapse", EmitDefaultValue:=False)> _
    Protected m_ShowFullAmountWithoutLapse As Boolean
#End Region

#End Region

#Region "Constructors"

    ''' <summary>
    ''' Instantiates an instance of <see cref="ReinstatementRules">ReinstatementRules</see>.
    ''' </summary>
    Public Sub New()

    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' As with every property here, the getter returns the field directly and the setter hands the
    ''' field, value, name and True to SetFieldValue.
    ''' </summary>
    Public Overloads Property ReinstatementrulesId() As Integer
        Get
            Return m_ReinstatementRulesId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_ReinstatementRulesId, value, "ReinstatementRulesId", True)
        End Set
    End Property

    Public Overloads Property CompanyStateLobId() As Integer
        Get
            Return m_CompanyStateLobId
        End Get
        Set(ByVal value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
        End Set
    End Property

    Public Overloads Property AmountDueBeforeCancellation() As Boolean
        Get
            Return m_AmountDueBeforeCancellation
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_AmountDueBeforeCancellation, value, "AmountDueBeforeCancellation", True)
        End Set
    End Property

    Public Overloads Property ReinstatementFee() As Boolean
        Get
            Return m_ReinstatementFee
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_ReinstatementFee, value, "ReinstatementFee", True)
        End Set
    End Property

    Public Overloads Property EffectiveDate() As InsDateTime
        Get
            Return m_EffectiveDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, value, "EffectiveDate", True)
        End Set
    End Property

    Public Overloads Property ExpirationDate() As InsDateTime
        Get
            Return m_ExpirationDate
        End Get
        Set(ByVal value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(Me.m_ExpirationDate, value, "ExpirationDate", True)
        End Set
    End Property

    Public Overloads Property AddInstallmentsDueSinceCancel() As Boolean
        Get
            Return m_AddInstallmentsDueSinceCancel
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_AddInstallmentsDueSinceCancel, value, "AddInstallmentsDueSinceCancel", True)
        End Set
    End Property

    Public Overloads Property AddScheduledInstallments() As Boolean
        Get
            Return m_AddScheduledInstallments
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_AddScheduledInstallments, value, "AddScheduledInstallments", True)
        End Set
    End Property

    ''' <summary>
    ''' Because the parameter is a Byte, a caller passing an Integer outside 0 to 255 fails at the
    ''' conversion before SetFieldValue runs.
    ''' </summary>
    Public Overloads Property ScheduledInstallmentDays() As Byte
        Get
            Return m_ScheduledInstallmentDays
        End Get
        Set(ByVal value As Byte)
            Me.SetFieldValue(Of Byte)(Me.m_ScheduledInstallmentDays, value, "ScheduledInstallmentDays", True)
        End Set
    End Property

    Public Overloads Property AutomaticallyReinstate() As Boolean
        Get
            Return m_AutomaticallyReinstate
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_AutomaticallyReinstate, value, "AutomaticallyReinstate", True)
        End Set
    End Property

    Public Overloads Property PercentageRequiredForReinstate() As Decimal
        Get
            Return m_PercentageRequiredForReinstate
        End Get
        Set(ByVal value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_PercentageRequiredForReinstate, value, "PercentageRequiredForReinstate", True)
        End Set
    End Property

    Public Overloads Property ShowOnAgencyWeb() As Boolean
        Get
            Return m_ShowOnAgencyWeb
        End Get
        Set(ByVal value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_ShowOnAgencyWeb, value, "ShowOnAgencyWeb", True)
        End Set
    End Property

    Public Overloads Property ReinstateWithLapse() As Boolean
        Get
            Return Me.m_ReinstateWithLapse
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_ReinstateWithLapse, value, "ReinstateWithLapse", True)
        End Set
    End Property

    Public Overloads Property ShowFullAmountWithoutLapse() As Boolean
        Get
            Return Me.m_ShowFullAmountWithoutLapse
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_ShowFullAmountWithoutLapse, value, "ShowFullAmountWithoutLapse", True)
        End Set
    End Property

#End Region

#Region " DataContract Support Methods "

    ''' <summary>
    ''' Before writing, an empty effective or expiration date is moved to its nothing state through
    ''' SetToNothing, so the serializer sees that state instead of the empty one.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
        If Me.m_ExpirationDate.IsEmpty Then Me.m_ExpirationDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' After writing, a date left in the nothing state goes back to empty, so code using the object
    ''' afterwards sees the same empty state as before serialization.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
        If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' After reading, a date that arrived in the nothing state is set to empty, so freshly read
    ''' objects and freshly serialized objects both hold empty dates rather than nothing dates.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
        If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
    End Sub

#End Region

End Class
End Namespace
