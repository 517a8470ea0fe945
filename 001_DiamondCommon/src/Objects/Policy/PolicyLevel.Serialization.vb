' Strips blank text and date fields out of a PolicyLevel while it is serialized and puts them back
' in their empty form afterwards and on deserialization. The three handlers are called by the
' serialization runtime in a fixed order: OnSerializingMethod runs before fields are written,
' OnSerializedMethod after writing, and OnDeserializedMethod once a copy has been read back. Each
' handler walks the same set of thirteen string fields and four date fields. A field added to one
' list must be added to all three, or it will not round-trip in the same way.
Imports System.Runtime.Serialization

Namespace Objects.Policy
Partial Public Class PolicyLevel
    Inherits InsPolicyDetailTableObject

#Region "Serialization Handling"

    ''' <summary>
    ''' A field holding only whitespace, such as "   ", passes IsNullOrWhiteSpace and is set to
    ''' Nothing, so the serialized form carries a null rather than the spaces.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' If empty lets save some space during serialization by losing it.

        If String.IsNullOrWhiteSpace(m_AacsCreditScore) Then m_AacsCreditScore = Nothing
        If String.IsNullOrWhiteSpace(m_AacsDisplayName) Then m_AacsDisplayName = Nothing
        If String.IsNullOrWhiteSpace(m_RiskGrade) Then m_RiskGrade = Nothing
        If String.IsNullOrWhiteSpace(m_ReferralDscr) Then m_ReferralDscr = Nothing
        If String.IsNullOrWhiteSpace(m_CurrentInsuranceCarrierDscr) Then m_CurrentInsuranceCarrierDscr = Nothing
        If String.IsNullOrWhiteSpace(m_EmployerNameDscr) Then m_EmployerNameDscr = Nothing

        If String.IsNullOrWhiteSpace(m_ManuallyCreatedClientIdentifier) Then m_ManuallyCreatedClientIdentifier = Nothing

        If String.IsNullOrWhiteSpace(m_CargoNumber) Then m_CargoNumber = Nothing
        If String.IsNullOrWhiteSpace(m_LiabilityNumber) Then m_LiabilityNumber = Nothing
        If String.IsNullOrWhiteSpace(m_FileNumber) Then m_FileNumber = Nothing
        If String.IsNullOrWhiteSpace(m_GroupTypeDescription) Then m_GroupTypeDescription = Nothing
        If String.IsNullOrWhiteSpace(m_DOTNumber) Then m_DOTNumber = Nothing
        If String.IsNullOrWhiteSpace(m_DocketNumber) Then m_DocketNumber = Nothing
        If String.IsNullOrWhiteSpace(m_CompanionPolicyNumber) Then m_CompanionPolicyNumber = Nothing
        ' The date fields are not plain strings, so they use their own IsEmpty and SetToNothing
        ' calls, which the later handlers mirror with IsNothing and SetToEmpty.
        If Me.m_AnniversaryCreditDate.IsEmpty() Then m_AnniversaryCreditDate.SetToNothing()

        If Me.m_CurrentPolicyExpDate.IsEmpty() Then m_CurrentPolicyExpDate.SetToNothing()


        If Me.m_AnniversaryRatingEffectiveDate.IsEmpty() Then m_AnniversaryRatingEffectiveDate.SetToNothing()
        If Me.m_AnniversaryRatingExpirationDate.IsEmpty() Then m_AnniversaryRatingExpirationDate.SetToNothing()

    End Sub

    ''' <summary>
    ''' Runs on the same instance right after writing, so the live object is usable again. Any field
    ''' nulled above comes back as String.Empty, not its old text. A field that held "   " before
    ''' serialization therefore holds "" afterwards. A field that was already Nothing before
    ''' serialization also ends up as String.Empty.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restore any empty string data to it's empty state (either null or String.Empty)

        If m_AacsCreditScore Is Nothing Then m_AacsCreditScore = String.Empty
        If m_AacsDisplayName Is Nothing Then m_AacsDisplayName = String.Empty
        If m_RiskGrade Is Nothing Then m_RiskGrade = String.Empty
        If m_ReferralDscr Is Nothing Then m_ReferralDscr = String.Empty
        If m_CurrentInsuranceCarrierDscr Is Nothing Then m_CurrentInsuranceCarrierDscr = String.Empty
        If m_EmployerNameDscr Is Nothing Then m_EmployerNameDscr = String.Empty

        If m_ManuallyCreatedClientIdentifier Is Nothing Then m_ManuallyCreatedClientIdentifier = String.Empty

        If m_CargoNumber Is Nothing Then m_CargoNumber = String.Empty
        If m_LiabilityNumber Is Nothing Then m_LiabilityNumber = String.Empty
        If m_FileNumber Is Nothing Then m_FileNumber = String.Empty
        If m_GroupTypeDescription Is Nothing Then m_GroupTypeDescription = String.Empty
        If m_DOTNumber Is Nothing Then m_DOTNumber = String.Empty
        If m_DocketNumber Is Nothing Then m_DocketNumber = String.Empty
        If m_CompanionPolicyNumber Is Nothing Then m_CompanionPolicyNumber = String.Empty
        ' Reverses the date handling from OnSerializingMethod. The fields switched with
        ' SetToNothing before writing are found again with IsNothing here.
        If Me.m_AnniversaryCreditDate.IsNothing() Then m_AnniversaryCreditDate.SetToEmpty()
        If Me.m_CurrentPolicyExpDate.IsNothing() Then m_CurrentPolicyExpDate.SetToEmpty()
        If Me.m_AnniversaryRatingEffectiveDate.IsNothing() Then m_AnniversaryRatingEffectiveDate.SetToEmpty()
        If Me.m_AnniversaryRatingExpirationDate.IsNothing() Then m_AnniversaryRatingExpirationDate.SetToEmpty()

    End Sub

    ''' <summary>
    ''' The serialized data holds Nothing for every field blanked before writing, so a fresh copy
    ''' would otherwise keep those nulls. The same Nothing-to-String.Empty mapping used after
    ''' serialization is applied here, so a deserialized copy and the original look alike.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        '// Do some initialization here... all Class level variables should be initialized here
        '// VB Class Level Variables are IMMEDIATELY Initialized to 'Nothing' !!!
        '// when deserialization occurs, the Default (parameterless) constructor is NOT called,
        '// so we need to re-do some initialization here.

        If m_AacsCreditScore Is Nothing Then m_AacsCreditScore = String.Empty
        If m_AacsDisplayName Is Nothing Then m_AacsDisplayName = String.Empty
        If m_RiskGrade Is Nothing Then m_RiskGrade = String.Empty
        If m_ReferralDscr Is Nothing Then m_ReferralDscr = String.Empty
        If m_CurrentInsuranceCarrierDscr Is Nothing Then m_CurrentInsuranceCarrierDscr = String.Empty
        If m_EmployerNameDscr Is Nothing Then m_EmployerNameDscr = String.Empty

        If m_ManuallyCreatedClientIdentifier Is Nothing Then m_ManuallyCreatedClientIdentifier = String.Empty

        If m_CargoNumber Is Nothing Then m_CargoNumber = String.Empty
        If m_LiabilityNumber Is Nothing Then m_LiabilityNumber = String.Empty
        If m_FileNumber Is Nothing Then m_FileNumber = String.Empty
        If m_GroupTypeDescription Is Nothing Then m_GroupTypeDescription = String.Empty
        If m_DOTNumber Is Nothing Then m_DOTNumber = String.Empty
        If m_DocketNumber Is Nothing Then m_DocketNumber = String.Empty
        ' The string fields must stay in step with the other two handlers, so each one nulled
        ' before writing is restored here.
        If m_CompanionPolicyNumber Is Nothing Then m_CompanionPolicyNumber = String.Empty
        ' The deserialized dates are restored with the same IsNothing to SetToEmpty pairing as
        ' after serialization.
        If Me.m_AnniversaryCreditDate.IsNothing() Then m_AnniversaryCreditDate.SetToEmpty()
        If Me.m_CurrentPolicyExpDate.IsNothing() Then m_CurrentPolicyExpDate.SetToEmpty()
        If Me.m_AnniversaryRatingEffectiveDate.IsNothing() Then m_AnniversaryRatingEffectiveDate.SetToEmpty()
        If Me.m_AnniversaryRatingExpirationDate.IsNothing() Then m_AnniversaryRatingExpirationDate.SetToEmpty()
    End Sub

#End Region

End Class
End Namespace
