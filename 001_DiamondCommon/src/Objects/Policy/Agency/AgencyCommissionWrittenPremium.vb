' Holds one row of policy, version, agency, producer, billing and client identifiers, together
' with a written-premium difference, a rate kept as text and four InsDateTime dates, as a data
' contract based on InsPolicyDetailTableObject. Each property reads its protected field directly.
' Each setter writes through SetFieldValue, except the two financial agency identifiers, which
' write through SetFieldValue2. Three serialization callbacks bracket writing and reading. Blank
' strings and empty dates are switched to their Nothing forms before the object is written. They
' are switched back to String.Empty and the empty date form after writing on the sender and after
' reading on the receiver.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

  ''' <summary>
  '''   Represents an <see cref="AgencyCommissionWrittenPremium"/>.
  ''' </summary>
  <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public Class AgencyCommissionWrittenPremium
    Inherits InsPolicyDetailTableObject

#Region "Multiple Table Fields"

    ''' <summary>
    ''' Twenty-two fields, each with a DataField key and a DataMember name that can differ, for
    ''' example policy maps to PolicyNumber and premium_diff_chg_written to
    ''' DifferenceChangeInWrittenPremium, so a search by one name will not find the other. Because
    ''' of EmitDefaultValue:=False, integer identifiers of 0 are not written and read back as 0.
    ''' </summary>
    <DataField("renewal_ver")> <DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> Protected m_RenewalVer As Integer
    <DataField("version_id")> <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As Integer
    ''' <summary>
    ''' A difference of 0 is omitted from the output and, with no member present, stays 0 on the
    ''' reader. A negative difference such as -150.25 is written like any other value.
    ''' </summary>
    <DataField("premium_diff_chg_written")> <DataMember(Name:="DifferenceChangeInWrittenPremium", EmitDefaultValue:=False)> Protected m_DifferenceChangeInWrittenPremium As Decimal
    ''' <summary>
    ''' Rate is a String in this class, so it takes part in the blank-to-Nothing handling below: a
    ''' Rate of "  " is sent as absent and ends up as String.Empty on both sides.
    ''' </summary>
    <DataField("rate")> <DataMember(Name:="Rate", EmitDefaultValue:=False)> Protected m_Rate As String
    <DataField("display_name")> <DataMember(Name:="DisplayName", EmitDefaultValue:=False)> Protected m_DisplayName As String
    <DataField("policy")> <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As String
    <DataField("billmethod_id")> <DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> Protected m_BillMethodId As Integer
    <DataField("policystatuscode_id")> <DataMember(Name:="PolicyStatusCodeId", EmitDefaultValue:=False)> Protected m_PolicyStatusCodeId As Integer
    <DataField("transtype_id")> <DataMember(Name:="TransTypeId", EmitDefaultValue:=False)> Protected m_TransTypeId As Integer
    <DataField("current_payplan_id")> <DataMember(Name:="CurrentPayPlanId", EmitDefaultValue:=False)> Protected m_CurrentPayPlanId As Integer
    <DataField("policyterm_id")> <DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> Protected m_PolicyTermId As Integer
    <DataField("companystatelob_id")> <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)> Protected m_CompanyStateLobId As Integer
    <DataField("agency_id")> <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As Integer
    <DataField("agencyproducer_id")> <DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> Protected m_AgencyProducerId As Integer
    ''' <summary>
    ''' The four dates are InsDateTime values; the callbacks use its IsEmpty/SetToNothing and
    ''' IsNothing/SetToEmpty pairs to mirror, for dates, what they do for strings.
    ''' </summary>
    <DataField("accounting_date")> <DataMember(Name:="AccountingDate", EmitDefaultValue:=False)> Protected m_AccountingDate As InsDateTime
    <DataField("eff_date")> <DataMember(Name:="EffDate", EmitDefaultValue:=False)> Protected m_EffDate As InsDateTime
    <DataField("exp_date")> <DataMember(Name:="ExpDate", EmitDefaultValue:=False)> Protected m_ExpDate As InsDateTime
    <DataField("trans_date")> <DataMember(Name:="TransDate", EmitDefaultValue:=False)> Protected m_TransDate As InsDateTime
    <DataField("client_id")> <DataMember(Name:="ClientId", EmitDefaultValue:=False)> Protected m_ClientId As Integer
    <DataField("billingaccount_id")> <DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> Protected m_BillingAccountId As Integer
    <DataField("financial_agency_id")> <DataMember(Name:="FinancialAgencyId", EmitDefaultValue:=False)> Protected m_FinancialAgencyId As Integer
    <DataField("financial_agencyproducer_id")> <DataMember(Name:="FinancialAgencyProducerId", EmitDefaultValue:=False)> Protected m_FinancialAgencyProducerId As Integer

#End Region

#Region "Properties"

    Public Property RenewalVer() As Integer
      Get
        Return Me.m_RenewalVer
      End Get
      Set(ByVal value As Integer)
        ' Properties read their fields directly; setters pass the field, the new value, the
        ' property name and True to a helper instead of assigning, while the callbacks below
        ' assign fields directly and so bypass it.
        SetFieldValue(Me.m_RenewalVer, value, "RenewalVer", True)
      End Set
    End Property

    Public Property VersionId() As Integer
      Get
        Return Me.m_VersionId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_VersionId, value, "VersionId", True)
      End Set
    End Property

    Public Property DifferenceChangeInWrittenPremium() As Decimal
      Get
        Return Me.m_DifferenceChangeInWrittenPremium
      End Get
      Set(ByVal value As Decimal)
        SetFieldValue(Me.m_DifferenceChangeInWrittenPremium, value, "DifferenceChangeInWrittenPremium", True)
      End Set
    End Property

    Public Property Rate() As String
      Get
        Return Me.m_Rate
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_Rate, value, "Rate", True)
      End Set
    End Property

    Public Property DisplayName() As String
      Get
        Return Me.m_DisplayName
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_DisplayName, value, "DisplayName", True)
      End Set
    End Property

    Public Property PolicyNumber() As String
      Get
        Return Me.m_PolicyNumber
      End Get
      Set(ByVal value As String)
        SetFieldValue(Me.m_PolicyNumber, value, "PolicyNumber", True)
      End Set
    End Property

    Public Property BillMethodId() As Integer
      Get
        Return Me.m_BillMethodId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_BillMethodId, value, "BillMethodId", True)
      End Set
    End Property

    Public Property PolicyStatusCodeId() As Integer
      Get
        Return Me.m_PolicyStatusCodeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_PolicyStatusCodeId, value, "PolicyStatusCodeId", True)
      End Set
    End Property

    Public Property TransTypeId() As Integer
      Get
        Return Me.m_TransTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_TransTypeId, value, "TransTypeId", True)
      End Set
    End Property

    Public Property CurrentPayPlanId() As Integer
      Get
        Return Me.m_CurrentPayPlanId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_CurrentPayPlanId, value, "CurrentPayPlanId", True)
      End Set
    End Property

    Public Property PolicyTermId() As Integer
      Get
        Return Me.m_PolicyTermId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_PolicyTermId, value, "PolicyTermId", True)
      End Set
    End Property

    Public Property CompanyStateLobId() As Integer
      Get
        Return Me.m_CompanyStateLobId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_CompanyStateLobId, value, "CompanyStateLobId", True)
      End Set
    End Property

    Public Property AgencyId() As Integer
      Get
        Return Me.m_AgencyId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_AgencyId, value, "AgencyId", True)
      End Set
    End Property

    Public Property AgencyProducerId() As Integer
      Get
        Return Me.m_AgencyProducerId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_AgencyProducerId, value, "AgencyProducerId", True)
      End Set
    End Property

    Public Property AccountingDate() As InsDateTime
      Get
        Return Me.m_AccountingDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(Me.m_AccountingDate, value, "AccountingDate", True)
      End Set
    End Property

    Public Property EffDate() As InsDateTime
      Get
        Return Me.m_EffDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(Me.m_EffDate, value, "EffDate", True)
      End Set
    End Property

    Public Property ExpDate() As InsDateTime
      Get
        Return Me.m_ExpDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(Me.m_ExpDate, value, "ExpDate", True)
      End Set
    End Property

    Public Property TransDate() As InsDateTime
      Get
        Return Me.m_TransDate
      End Get
      Set(ByVal value As InsDateTime)
        SetFieldValue(Me.m_TransDate, value, "TransDate", True)
      End Set
    End Property

    Public Property ClientId() As Integer
      Get
        Return Me.m_ClientId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_ClientId, value, "ClientId", True)
      End Set
    End Property

    Public Property BillingAccountId() As Integer
      Get
        Return Me.m_BillingAccountId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(Me.m_BillingAccountId, value, "BillingAccountId", True)
      End Set
    End Property

    Public Property FinancialAgencyId() As Integer
      Get
        Return Me.m_FinancialAgencyId
      End Get
      Set(ByVal value As Integer)
        ' This setter and FinancialAgencyProducerId's are the only two that call SetFieldValue2;
        ' the other twenty properties call SetFieldValue, so any difference in how a change is
        ' recorded comes from that helper.
        SetFieldValue2(Me.m_FinancialAgencyId, value, "FinancialAgencyId", True)
      End Set
    End Property

    Public Property FinancialAgencyProducerId() As Integer
      Get
        Return Me.m_FinancialAgencyProducerId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue2(Me.m_FinancialAgencyProducerId, value, "FinancialAgencyProducerId", True)
      End Set
    End Property

#End Region

#Region "Serialization Handling"

    ''' <summary>
    ''' Runs before writing. A string that is Nothing, empty or whitespace only, such as a
    ''' PolicyNumber of "   ", becomes Nothing. A date that reports IsEmpty is switched with
    ''' SetToNothing. Either way, EmitDefaultValue:=False can then leave the member out.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Convert null strings to nothing to reduce the amount of data traveling
      ' across the wire.
      If (String.IsNullOrWhiteSpace(Me.m_Rate)) Then Me.m_Rate = Nothing
      If (String.IsNullOrWhiteSpace(Me.m_DisplayName)) Then Me.m_DisplayName = Nothing
      If (String.IsNullOrWhiteSpace(Me.m_PolicyNumber)) Then Me.m_PolicyNumber = Nothing
      ' Each date line touches only its own field, so the order of these four checks, and their
      ' place after the strings, does not change the result.
      If (Me.m_AccountingDate.IsEmpty()) Then Me.m_AccountingDate.SetToNothing()
      If (Me.m_EffDate.IsEmpty()) Then Me.m_EffDate.SetToNothing()
      If (Me.m_ExpDate.IsEmpty()) Then Me.m_ExpDate.SetToNothing()
      If (Me.m_TransDate.IsEmpty()) Then Me.m_TransDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing, restoring the sender's copy. A string that was whitespace before
    ''' serialization comes back as String.Empty rather than its earlier value. A date that was
    ''' already in its Nothing state before serialization also ends in its empty state, because this
    ''' check cannot tell which state it started in.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to preserve original object.
      If (Me.m_Rate Is Nothing) Then Me.m_Rate = String.Empty
      If (Me.m_DisplayName Is Nothing) Then Me.m_DisplayName = String.Empty
      If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
      If (Me.m_AccountingDate.IsNothing()) Then Me.m_AccountingDate.SetToEmpty()
      If (Me.m_EffDate.IsNothing()) Then Me.m_EffDate.SetToEmpty()
      If (Me.m_ExpDate.IsNothing()) Then Me.m_ExpDate.SetToEmpty()
      If (Me.m_TransDate.IsNothing()) Then Me.m_TransDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Runs once all members are read on the receiving side. Omitted strings arrive as Nothing and
    ''' become String.Empty, and dates reporting IsNothing are set with SetToEmpty, so the received
    ''' object matches the sender's restored copy.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Convert nothing strings to empty to restore them after the wire.
      If (Me.m_Rate Is Nothing) Then Me.m_Rate = String.Empty
      If (Me.m_DisplayName Is Nothing) Then Me.m_DisplayName = String.Empty
      If (Me.m_PolicyNumber Is Nothing) Then Me.m_PolicyNumber = String.Empty
      If (Me.m_AccountingDate.IsNothing()) Then Me.m_AccountingDate.SetToEmpty()
      If (Me.m_EffDate.IsNothing()) Then Me.m_EffDate.SetToEmpty()
      If (Me.m_ExpDate.IsNothing()) Then Me.m_ExpDate.SetToEmpty()
      If (Me.m_TransDate.IsNothing()) Then Me.m_TransDate.SetToEmpty()
    End Sub

#End Region

  End Class

End Namespace
