Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    <Serializable(), _
     KnownType(GetType(Diamond.Common.Objects.Coverage)), _
     KnownType(GetType(Diamond.Common.Objects.Policy.ScheduledCoverage)), _
     DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
     Diamond.Common.Attributes.DataTable("Connection_Company", "PolicyInfo", "", New String() {"policy_id", "policyimage_num", "policyinfo_num"})> _
    Partial Public Class PolicyInfo : Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum
        Implements Interfaces.IObjWithLinkNumber

#Region " Fields "

        ''' <summary>
        ''' Each field carries a DataField column name and a DataMember name. The DataMember names
        ''' and the contract namespace form the wire contract, so field names can change but those
        ''' names cannot without affecting the other side. With EmitDefaultValue False, zero, False
        ''' and Nothing are omitted and come back as the type default. The strings are the exception
        ''' and are handled in the serialization hooks. The KnownType entries on the class register
        ''' Coverage and ScheduledCoverage with the serializer.
        ''' </summary>
        <DataField("policyinfo_num"), DataMember(Name:="PolicyInfoNum", EmitDefaultValue:=False)> _
        Protected m_PolicyInfoNum As IdValue

        ''' <summary>
        ''' Plain Integer with nothing created on read. A value of 0 is left out of the payload and
        ''' reads back as 0, so a receiver cannot tell zero from unset.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Read through PackageUnitNum, whose getter stores a new IdValue on first read. The class
        ''' declares IPDetObjWithPackageUnitNum directly, and that property is its implementation.
        ''' </summary>
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' One of three InsDateTime fields handled in all three serialization hooks. An empty value
        ''' is switched to its Nothing state before writing and back to empty afterward.
        ''' </summary>
        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' The hooks treat this exactly like EffectiveDate. Nothing in this class compares the two
        ''' dates, so any ordering between them is left to callers.
        ''' </summary>
        <DataField("exp_date"), DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime

        ''' <summary>
        ''' String fields start as String.Empty, and the serialization hooks keep them from staying
        ''' Nothing between serializer calls.
        ''' </summary>
        <DataField("company"), DataMember(Name:="Company", EmitDefaultValue:=False)> _
        Protected m_Company As String = String.Empty

        ''' <summary>
        ''' An Integer reference with 0 as its unset value. Like every zero in this class, 0 is
        ''' omitted from the payload.
        ''' </summary>
        <DataField("underlying_policy_id"), DataMember(Name:="UnderlyingPolicyId", EmitDefaultValue:=False)> _
        Protected m_UnderlyingPolicyId As Integer

        ''' <summary>
        ''' Boolean flags in this class are written only when True. A missing element deserializes
        ''' as False, the same as a flag never set.
        ''' </summary>
        <DataField("agency"), DataMember(Name:="Agency", EmitDefaultValue:=False)> _
        Protected m_Agency As Boolean

        ''' <summary>
        ''' The second of the four string fields that the hooks clear and restore. A value made only
        ''' of spaces is sent as absent.
        ''' </summary>
        <DataField("carrier_rating"), DataMember(Name:="CarrierRating", EmitDefaultValue:=False)> _
        Protected m_CarrierRating As String = String.Empty

        ''' <summary>
        ''' A plain Integer id, unlike the IdValue limit ids further down. It has no lazy creation
        ''' and reads 0 until set.
        ''' </summary>
        <DataField("companytype_id"), DataMember(Name:="CompanyTypeId", EmitDefaultValue:=False)> _
        Protected m_CompanyTypeId As Integer

        ''' <summary>
        ''' Backs LinkNumber, the member this class supplies for IObjWithLinkNumber. It is the third
        ''' of the four strings handled by the hooks.
        ''' </summary>
        <DataField("linknumber"), DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String = String.Empty


        ''' <summary>
        ''' The last of the four strings handled by the hooks. Another string field added here needs
        ''' its own line in each of the three hooks, matching this one.
        ''' </summary>
        <DataField("primary_policy_number"), DataMember(Name:="PrimaryPolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PrimaryPolicyNumber As String = String.Empty

        ''' <summary>
        ''' Read and written through EndorsedToHome, a plain Boolean property with no other logic.
        ''' </summary>
        <DataField("endorsed_to_home"), DataMember(Name:="EndorsedToHome", EmitDefaultValue:=False)> _
        Protected m_EndorsedToHome As Boolean

        ''' <summary>
        ''' From here on, the limit amounts are Integers, so they hold whole units only and share
        ''' the Integer ceiling noted on AnnualPayroll.
        ''' </summary>
        <DataField("aggregate"), DataMember(Name:="Aggregate", EmitDefaultValue:=False)> _
        Protected m_Aggregate As Integer

        ''' <summary>
        ''' BodilyInjury1 and BodilyInjury2 are independent fields. Nothing in this class relates
        ''' them to each other or to CombinedSingleLimit.
        ''' </summary>
        <DataField("bi1"), DataMember(Name:="BodilyInjury1", EmitDefaultValue:=False)> _
        Protected m_BodilyInjury1 As Integer

        <DataField("bi2"), DataMember(Name:="BodilyInjury2", EmitDefaultValue:=False)> _
        Protected m_BodilyInjury2 As Integer

        ''' <summary>
        ''' The first of the IdValue limit ids. Each one is created by its getter on first read, so
        ''' once read it is never Nothing and is then written to the payload.
        ''' </summary>
        <DataField("bi_coveragelimit_id"), DataMember(Name:="BodilyInjuryCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_BodilyInjuryCoverageLimitId As IdValue

        ''' <summary>
        ''' The contract name here ends in LimitId, while its siblings end in CoverageLimitId. Match
        ''' each spelling exactly when mapping the contract on the other side.
        ''' </summary>
        <DataField("csl_uim_coveragelimit_id"), DataMember(Name:="CombinedSingleLimitUnderinsuredLimitId", EmitDefaultValue:=False)> _
        Protected m_CombinedSingleLimitUnderinsuredLimitId As IdValue

        ''' <summary>
        ''' This follows the same lazy IdValue pattern. The column is csl_um_coveragelimit_id, and
        ''' the contract name spells the meaning out in full.
        ''' </summary>
        <DataField("csl_um_coveragelimit_id"), DataMember(Name:="CombinedSingleLimitUninsuredCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_CombinedSingleLimitUninsuredCoverageLimitId As IdValue

        ''' <summary>
        ''' This combined id is a field of its own, separate from the single uninsured and
        ''' underinsured ids above. No code here keeps it consistent with them.
        ''' </summary>
        <DataField("csl_um_uim_coveragelimit_id"), DataMember(Name:="CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId As IdValue

        ''' <summary>
        ''' An amount, not an id. The related limit ids above are IdValue objects, while this is a
        ''' plain Integer with 0 omitted on the wire.
        ''' </summary>
        <DataField("csllimit"), DataMember(Name:="CombinedSingleLimit", EmitDefaultValue:=False)> _
        Protected m_CombinedSingleLimit As Integer

        ''' <summary>
        ''' Decimal holds exact fractional amounts such as 12.50. As with the Integer fields, a
        ''' value of 0 is not written.
        ''' </summary>
        <DataField("increased_limits_credit"), DataMember(Name:="IncreasedLimitsCredit", EmitDefaultValue:=False)> _
        Protected m_IncreasedLimitsCredit As Decimal

        ''' <summary>
        ''' Only a flag. The NamedDriver object near the end of the fields is a separate member, and
        ''' setting one does not set or create the other.
        ''' </summary>
        <DataField("named_driver"), DataMember(Name:="IsNamedDriver", EmitDefaultValue:=False)> _
        Protected m_IsNamedDriver As Boolean

        ''' <summary>
        ''' Paired by name with PremiumNoAutomobileExposures, but neither property reads or changes
        ''' the other.
        ''' </summary>
        <DataField("noautomobileexposures"), DataMember(Name:="NoAutomobileExposures", EmitDefaultValue:=False)> _
        Protected m_NoAutomobileExposures As Boolean

        ''' <summary>
        ''' No code in this class derives PremiumNamedNonOwned from this flag. Each is set on its
        ''' own.
        ''' </summary>
        <DataField("nonowned_named"), DataMember(Name:="NonOwnedNamed", EmitDefaultValue:=False)> _
        Protected m_NonOwnedNamed As Boolean

        ''' <summary>
        ''' The column name is occurance and the field and contract name is Occurrence. Each name
        ''' has to be used where it belongs: the column in data access, the contract name in
        ''' payloads and SetFieldValue.
        ''' </summary>
        <DataField("occurance"), DataMember(Name:="Occurrence", EmitDefaultValue:=False)> _
        Protected m_Occurrence As Integer

        ''' <summary>
        ''' The flag and OneAutoCreditAmount are stored separately. An amount can be nonzero while
        ''' the flag is False, since nothing here ties them together.
        ''' </summary>
        <DataField("oneautocredit"), DataMember(Name:="OneAutoCredit", EmitDefaultValue:=False)> _
        Protected m_OneAutoCredit As Boolean

        <DataField("oneautocredit_amount"), DataMember(Name:="OneAutoCreditAmount", EmitDefaultValue:=False)> _
        Protected m_OneAutoCreditAmount As Decimal

        ''' <summary>
        ''' This flag and OptionalSplitLimits can both be True or both be False. The class does not
        ''' make them exclusive.
        ''' </summary>
        <DataField("optcsl"), DataMember(Name:="OptionalCombinedSingleLimit", EmitDefaultValue:=False)> _
        Protected m_OptionalCombinedSingleLimit As Boolean

        <DataField("optsplitlimits"), DataMember(Name:="OptionalSplitLimits", EmitDefaultValue:=False)> _
        Protected m_OptionalSplitLimits As Boolean

        ''' <summary>
        ''' An Integer amount. The property damage limit ids further down are separate IdValue
        ''' fields and are not filled from this value.
        ''' </summary>
        <DataField("pd"), DataMember(Name:="PropertyDamage", EmitDefaultValue:=False)> _
        Protected m_PropertyDamage As Integer

        <DataField("personalliabilitylimit"), DataMember(Name:="PersonalLiabilityLimit", EmitDefaultValue:=False)> _
        Protected m_PersonalLiabilityLimit As Integer

        ''' <summary>
        ''' Backs the DisplayNum property. The column is policyinfo_display_num and the contract
        ''' name is PolicyInfoDisplayNumber, so three different names refer to this one value.
        ''' </summary>
        <DataField("policyinfo_display_num"), DataMember(Name:="PolicyInfoDisplayNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyInfoDisplayNumber As Integer                          'Identifies the order in which PolicyInfos appear in a policy.

        ''' <summary>
        ''' An Integer id read and written directly, 0 until set.
        ''' </summary>
        <DataField("policytype_id"), DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyTypeId As Integer

        ''' <summary>
        ''' From here on, the premium fields are Decimal and each is stored separately. No property
        ''' in this class sums them or derives one from another.
        ''' </summary>
        <DataField("premium_basic_policy"), DataMember(Name:="PremiumBasicPolicy", EmitDefaultValue:=False)> _
        Protected m_PremiumBasicPolicy As Decimal

        <DataField("premium_chg_written"), DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChangeWritten As Decimal

        <DataField("premium_fullterm"), DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumFullterm As Decimal

        <DataField("premium_namednonowned"), DataMember(Name:="PremiumNamedNonOwned", EmitDefaultValue:=False)> _
        Protected m_PremiumNamedNonOwned As Decimal

        <DataField("premium_noautomobileexposures"), DataMember(Name:="PremiumNoAutomobileExposures", EmitDefaultValue:=False)> _
        Protected m_PremiumNoAutomobileExposures As Decimal

        <DataField("premium_uim"), DataMember(Name:="PremiumUnderinsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_PremiumUnderinsuredMotorist As Decimal

        <DataField("premium_um"), DataMember(Name:="PremiumUninsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_PremiumUninsuredMotorist As Decimal

        ''' <summary>
        ''' PremiumWritten and PremiumChangeWritten are separate columns. Nothing here computes the
        ''' change from the written premium.
        ''' </summary>
        <DataField("premium_written"), DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Decimal

        ''' <summary>
        ''' An amount independent of the YouthfulOperator count and of the YouthfulOperators
        ''' collection. Changing either of those leaves this premium as it was.
        ''' </summary>
        <DataField("premium_youthfuloperator"), DataMember(Name:="PremiumYouthfulOperator", EmitDefaultValue:=False)> _
        Protected m_PremiumYouthfulOperator As Decimal

        ''' <summary>
        ''' Setting this flag does not create or clear the underinsured limit ids that follow. They
        ''' are set through their own properties.
        ''' </summary>
        <DataField("uim"), DataMember(Name:="UnderinsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_UnderinsuredMotorist As Boolean

        <DataField("uim_bi_coveragelimit_id"), DataMember(Name:="UnderinsuredBodilyInjuryCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UnderinsuredBodilyInjuryCoverageLimitId As IdValue

        <DataField("uim_pd_coveragelimit_id"), DataMember(Name:="UnderinsuredPropertyDamageCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UnderinsuredPropertyDamageCoverageLimitId As IdValue

        ''' <summary>
        ''' Like the underinsured flag, this does not touch the uninsured limit ids. A True flag can
        ''' sit beside limit ids that were never read or set.
        ''' </summary>
        <DataField("um"), DataMember(Name:="UninsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_UninsuredMotorist As Boolean

        <DataField("um_bi_coveragelimit_id"), DataMember(Name:="UninsuredBodilyInjuryCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UninsuredBodilyInjuryCoverageLimitId As IdValue

        <DataField("um_pd_coveragelimit_id"), DataMember(Name:="UninsuredPropertyDamageCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UninsuredPropertyDamageCoverageLimitId As IdValue

        <DataField("um_uim_bi_coveragelimit_id"), DataMember(Name:="UninsuredUnderinsuredBodilyInjuryCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UninsuredUnderinsuredBodilyInjuryCoverageLimitId As IdValue

        ''' <summary>
        ''' A plain Integer id placed among the IdValue limit ids. It has no lazy creation.
        ''' </summary>
        <DataField("occupancytype_id"), DataMember(Name:="OccupancyTypeId", EmitDefaultValue:=False)> _
        Protected m_OccupancyTypeId As Integer


        ''' <summary>
        ''' This follows the same IdValue pattern as the other limit ids: created on first read,
        ''' then always present in the payload.
        ''' </summary>
        <DataField("um_uim_pd_coveragelimit_id"), DataMember(Name:="UninsuredUnderinsuredPropertyDamageCoverageLimitId", EmitDefaultValue:=False)> _
        Protected m_UninsuredUnderinsuredPropertyDamageCoverageLimitId As IdValue

        ''' <summary>
        ''' Without a DataField this count is not stored in a column. Its value comes from the first
        ''' YouthfulOperators entry through the YouthfulOperator getter.
        ''' </summary>
        <DataMember(Name:="YouthfulOperator", EmitDefaultValue:=False)> _
        Protected m_YouthfulOperator As Integer

        ''' <summary>
        ''' The contract and property name is EachAccident, while the column is per_accident_limit.
        ''' SetFieldValue gets EachAccident.
        ''' </summary>
        <DataField("per_accident_limit"), DataMember(Name:="EachAccident", EmitDefaultValue:=False)> _
        Protected m_EachAccident As Integer

        ''' <summary>
        ''' This and DiseaseEachEmployee map to disease_policy_limit and disease_per_employee_limit.
        ''' Both are plain Integers with 0 omitted.
        ''' </summary>
        <DataField("disease_policy_limit"), DataMember(Name:="DiseasePolicyLimit", EmitDefaultValue:=False)> _
        Protected m_DiseasePolicyLimit As Integer

        <DataField("disease_per_employee_limit"), DataMember(Name:="DiseaseEachEmployee", EmitDefaultValue:=False)> _
        Protected m_DiseaseEachEmployee As Integer

        ''' <summary>
        ''' Short holds -32,768 to 32,767. Converting a larger value such as 40000 into it throws
        ''' OverflowException under VB's default overflow checking.
        ''' </summary>
        <DataField("number_of_vehicles"), DataMember(Name:="NumberOfVehicles", EmitDefaultValue:=False)> _
        Protected m_NumberOfVehicles As Short

        ''' <summary>
        ''' HasWoodBurningStove and PremiumWoodBurningStove are not linked in code. Clearing the
        ''' flag leaves the premium in place.
        ''' </summary>
        <DataField("has_wood_burning_stove"), DataMember(Name:="HasWoodBurningStove", EmitDefaultValue:=False)> _
        Protected m_HasWoodBurningStove As Boolean

        <DataField("premium_wood_burning_stove"), DataMember(Name:="PremiumWoodBurningStove", EmitDefaultValue:=False)> _
        Protected m_PremiumWoodBurningStove As Decimal

        ''' <summary>
        ''' The exposure flags default to False, and False is never written to the payload.
        ''' </summary>
        <DataField("has_swimming_pool"), DataMember(Name:="HasSwimmingPool", EmitDefaultValue:=False)> _
        Protected m_HasSwimmingPool As Boolean

        <DataField("has_trampoline"), DataMember(Name:="HasTrampoline", EmitDefaultValue:=False)> _
        Protected m_HasTrampoline As Boolean

        ''' <summary>
        ''' A factor of 0 is omitted and arrives as 0, the same as a factor that was never set.
        ''' Decimal keeps the factor exact, for example 1.05.
        ''' </summary>
        <DataField("underlying_rate_factor"), DataMember(Name:="UnderlyingRateFactor", EmitDefaultValue:=False)> _
        Protected m_UnderlyingRateFactor As Decimal

        ''' <summary>
        ''' Both minimum premium amounts are Integers, unlike the Decimal premiums above, so they
        ''' carry no fractional part.
        ''' </summary>
        <DataField("minimum_premium_first_million"), DataMember(Name:="MinimumPremiumFirstMillion", EmitDefaultValue:=False)> _
        Protected m_MinimumPremiumFirstMillion As Integer

        <DataField("minimum_premium_over_first_million"), DataMember(Name:="MinimumPremiumOverFirstMillion", EmitDefaultValue:=False)> _
        Protected m_MinimumPremiumOverFirstMillion As Integer

        <DataField("policy_modification_factor"), DataMember(Name:="PolicyModificationFactor", EmitDefaultValue:=False)> _
        Protected m_PolicyModificationFactor As Decimal

        ''' <summary>
        ''' CoverageTypeId is an Integer, while AutoCoverageTypeId below is a Byte. They are
        ''' separate columns, and no conversion happens between them.
        ''' </summary>
        <DataField("coveragetype_id"), DataMember(Name:="CoverageTypeId", EmitDefaultValue:=False)> _
        Protected m_CoverageTypeId As Integer

        ''' <summary>
        ''' Byte holds 0 to 255. A conversion such as CByte(256) throws OverflowException instead of
        ''' wrapping.
        ''' </summary>
        <DataField("autocoveragetype_id"), DataMember(Name:="AutoCoverageTypeId", EmitDefaultValue:=False)> _
        Protected m_AutoCoverageTypeId As Byte

        <DataField("is_daycare_exposure"), DataMember(Name:="DaycareExposure", EmitDefaultValue:=False)> _
        Protected m_DaycareExposure As Boolean

        ''' <summary>
        ''' The third InsDateTime field, handled by the serialization hooks the same way as the
        ''' effective and expiration dates.
        ''' </summary>
        <DataField("retroactive_date"), DataMember(Name:="RetroactiveDate", EmitDefaultValue:=False)> _
        Protected m_RetroactiveDate As InsDateTime

        ''' <summary>
        ''' Integer tops out at 2,147,483,647, so payroll or sales above that cannot be held here.
        ''' The same limit applies to AnnualGrossSales and the limit fields.
        ''' </summary>
        <DataField("annual_payroll"), DataMember(Name:="AnnualPayroll", EmitDefaultValue:=False)> _
        Protected m_AnnualPayroll As Integer

        <DataField("annual_gross_sales"), DataMember(Name:="AnnualGrossSales", EmitDefaultValue:=False)> _
        Protected m_AnnualGrossSales As Integer

        ''' <summary>
        ''' Neither child object has a DataField. Name is stored through the PolicyInfoNameLink
        ''' table declared on its property, and NamedDriver has no link table declared on its
        ''' property.
        ''' </summary>
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As Name

        ''' <summary>
        ''' A single object, not a collection. Its getter does not create one, so it stays Nothing
        ''' until set and is left out of the payload while Nothing.
        ''' </summary>
        <DataMember(Name:="NamedDriver", EmitDefaultValue:=False)> _
        Protected m_NamedDriver As NamedDriver

#End Region

#Region " Interfaces "

        ''' <summary>
        ''' This string and the one from ParentUnitNumFieldName describe m_PolicyInfoNum, from the
        ''' contract side and the table side. Both must change together with that field's DataMember
        ''' and DataField names.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "PolicyInfoNum"
        End Function

        ''' <summary>
        ''' This must equal the DataField name of m_PolicyInfoNum. It is also the third key column
        ''' in the class's DataTable attribute and in each LinkTable key list below.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "policyinfo_num"
        End Function

        ''' <summary>
        ''' The body is empty, so the parent data passed in is never read and no field of this
        ''' object changes when it is called.
        ''' </summary>
        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

#End Region

#Region " Properties "

        ''' <summary>
        ''' The property is called UnitNum, but the field, the DataMember name and the name passed
        ''' to SetFieldValue are all PolicyInfoNum.
        ''' </summary>
        Public Property UnitNum As Diamond.Common.Objects.IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' The IdValue getters never return Nothing, because the first read allocates and
                ' stores a new IdValue. A read can therefore turn a Nothing field, which
                ' EmitDefaultValue False would omit, into an object that is then written to the
                ' payload.
                If Me.m_PolicyInfoNum Is Nothing Then Me.m_PolicyInfoNum = New IdValue
                ' Each read returns the same stored instance. A caller that changes the returned
                ' IdValue therefore changes this object without going through the setter.
                Return Me.m_PolicyInfoNum
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                ' Passes PolicyInfoNum, which matches the DataMember name and the
                ' ParentUnitNumPropertyName result, rather than the property name UnitNum.
                SetFieldValue(Of IdValue)(m_PolicyInfoNum, value, "PolicyInfoNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike PackageUnitNum, which is an IdValue created on first read, this is a plain
        ''' Integer that reads 0 until set.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return Me.m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' In every setter here, the name given to SetFieldValue is the field's DataMember
                ' name, not its column name. Here that is PackagePartNum, not packagepart_num.
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As Diamond.Common.Objects.IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum. On a new object, or a deserialized one without a
                ' PackageUnitNum element, the first read stores a fresh IdValue.
                If Me.m_PackageUnitNum Is Nothing Then Me.m_PackageUnitNum = New IdValue
                Return Me.m_PackageUnitNum
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The date getters return the field as is, with no lazy creation. Their empty and Nothing
        ''' states are switched only by the serialization hooks.
        ''' </summary>
        Public Property EffectiveDate As Diamond.Common.Objects.InsDateTime
            Get
                ' Returns the stored InsDateTime itself, so between serializer calls callers see
                ' whatever empty or set state it holds.
                Return Me.m_EffectiveDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate As Diamond.Common.Objects.InsDateTime
            Get
                Return Me.m_ExpirationDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        Public Property Company As String
            Get
                ' In normal use this reads String.Empty rather than Nothing, because of the field
                ' initializer and the hooks. It reads Nothing only if Nothing was passed to the
                ' setter and no serializer hook has run since.
                Return Me.m_Company
            End Get
            Set(ByVal value As String)
                ' A whitespace value set here is kept as it is until serialization. Serialization
                ' sends it as absent and afterward leaves String.Empty in the field.
                SetFieldValue(Of String)(m_Company, value, "Company", True)
            End Set
        End Property

        Public Property UnderlyingPolicyId As Integer
            Get
                Return Me.m_UnderlyingPolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_UnderlyingPolicyId, value, "UnderlyingPolicyId", True)
            End Set
        End Property

        Public Property Agency As Boolean
            Get
                Return Me.m_Agency
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_Agency, value, "Agency", True)
            End Set
        End Property

        Public Property CarrierRating As String
            Get
                Return Me.m_CarrierRating
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_CarrierRating, value, "CarrierRating", True)
            End Set
        End Property

        Public Property CompanyTypeId As Integer
            Get
                Return Me.m_CompanyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CompanyTypeId, value, "CompanyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Code that reaches this object through IObjWithLinkNumber reads and writes this same
        ''' field, with the same empty-string handling in the hooks.
        ''' </summary>
        Public Property LinkNumber As String Implements Interfaces.IObjWithLinkNumber.LinkNumber
            Get
                Return Me.m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        Public Property PrimaryPolicyNumber As String
            Get
                Return Me.m_PrimaryPolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_PrimaryPolicyNumber, value, "PrimaryPolicyNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The empty parentheses make no difference in VB. This behaves like the other Boolean
        ''' properties.
        ''' </summary>
        Public Property EndorsedToHome() As Boolean
            Get
                Return Me.m_EndorsedToHome
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_EndorsedToHome, value, "EndorsedToHome", True)
            End Set
        End Property

        Public Property Aggregate As Integer
            Get
                Return Me.m_Aggregate
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Aggregate, value, "Aggregate", True)
            End Set
        End Property

        Public Property BodilyInjury1 As Integer
            Get
                Return Me.m_BodilyInjury1
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_BodilyInjury1, value, "BodilyInjury1", True)
            End Set
        End Property

        Public Property BodilyInjury2 As Integer
            Get
                Return Me.m_BodilyInjury2
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_BodilyInjury2, value, "BodilyInjury2", True)
            End Set
        End Property

        Public Property BodilyInjuryCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                ' Example: on a new object, the first read stores and returns a new IdValue, and a
                ' second read returns that same instance, not another new one.
                If Me.m_BodilyInjuryCoverageLimitId Is Nothing Then Me.m_BodilyInjuryCoverageLimitId = New IdValue
                Return Me.m_BodilyInjuryCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_BodilyInjuryCoverageLimitId, value, "BodilyInjuryCoverageLimitId", True)
            End Set
        End Property

        Public Property CombinedSingleLimitUnderinsuredLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_CombinedSingleLimitUnderinsuredLimitId Is Nothing Then Me.m_CombinedSingleLimitUnderinsuredLimitId = New IdValue
                Return Me.m_CombinedSingleLimitUnderinsuredLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_CombinedSingleLimitUnderinsuredLimitId, value, "CombinedSingleLimitUnderinsuredLimitId", True)
            End Set
        End Property

        Public Property CombinedSingleLimitUninsuredCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_CombinedSingleLimitUninsuredCoverageLimitId Is Nothing Then Me.m_CombinedSingleLimitUninsuredCoverageLimitId = New IdValue
                Return Me.m_CombinedSingleLimitUninsuredCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_CombinedSingleLimitUninsuredCoverageLimitId, value, "CombinedSingleLimitUninsuredCoverageLimitId", True)
            End Set
        End Property

        Public Property CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId Is Nothing Then Me.m_CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId = New IdValue
                Return Me.m_CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId, value, "CombinedSingleLimitUninsuredUnderinsuredCoverageLimitId", True)
            End Set
        End Property

        Public Property CombinedSingleLimit As Integer
            Get
                Return Me.m_CombinedSingleLimit
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CombinedSingleLimit, value, "CombinedSingleLimit", True)
            End Set
        End Property

        Public Property IncreasedLimitsCredit As Decimal
            Get
                Return Me.m_IncreasedLimitsCredit
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_IncreasedLimitsCredit, value, "IncreasedLimitsCredit", True)
            End Set
        End Property

        Public Property IsNamedDriver As Boolean
            Get
                Return Me.m_IsNamedDriver
            End Get
            Set(ByVal value As Boolean)
                ' Setting this to True does not create a NamedDriver object. NamedDriver stays
                ' Nothing until it is assigned.
                SetFieldValue(Of Boolean)(m_IsNamedDriver, value, "IsNamedDriver", True)
            End Set
        End Property

        Public Property NoAutomobileExposures As Boolean
            Get
                Return Me.m_NoAutomobileExposures
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_NoAutomobileExposures, value, "NoAutomobileExposures", True)
            End Set
        End Property

        Public Property NonOwnedNamed As Boolean
            Get
                Return Me.m_NonOwnedNamed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_NonOwnedNamed, value, "NonOwnedNamed", True)
            End Set
        End Property

        Public Property Occurrence As Integer
            Get
                Return Me.m_Occurrence
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_Occurrence, value, "Occurrence", True)
            End Set
        End Property

        Public Property OneAutoCredit As Boolean
            Get
                Return Me.m_OneAutoCredit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_OneAutoCredit, value, "OneAutoCredit", True)
            End Set
        End Property

        Public Property OneAutoCreditAmount As Decimal
            Get
                Return Me.m_OneAutoCreditAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_OneAutoCreditAmount, value, "OneAutoCreditAmount", True)
            End Set
        End Property

        Public Property OptionalCombinedSingleLimit As Boolean
            Get
                Return Me.m_OptionalCombinedSingleLimit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_OptionalCombinedSingleLimit, value, "OptionalCombinedSingleLimit", True)
            End Set
        End Property

        Public Property OptionalSplitLimits As Boolean
            Get
                Return Me.m_OptionalSplitLimits
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_OptionalSplitLimits, value, "OptionalSplitLimits", True)
            End Set
        End Property

        Public Property PropertyDamage As Integer
            Get
                Return Me.m_PropertyDamage
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PropertyDamage, value, "PropertyDamage", True)
            End Set
        End Property

        Public Property PersonalLiabilityLimit As Integer
            Get
                Return Me.m_PersonalLiabilityLimit
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PersonalLiabilityLimit, value, "PersonalLiabilityLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' This property is exposed as DisplayNum for IPDetObjWithDisplayNum, while the field, the
        ''' contract name and the SetFieldValue name stay PolicyInfoDisplayNumber.
        ''' </summary>
        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                ' Returns 0 until set. A display number of 0 is not written to the payload and
                ' comes back as 0.
                Return Me.m_PolicyInfoDisplayNumber
            End Get
            Set(ByVal value As Integer)
                ' The setter passes PolicyInfoDisplayNumber, so anything keyed on the name given
                ' to SetFieldValue sees that name, not DisplayNum.
                SetFieldValue(Of Integer)(m_PolicyInfoDisplayNumber, value, "PolicyInfoDisplayNumber", True)
            End Set
        End Property

        Public Property PolicyTypeId As Integer
            Get
                Return Me.m_PolicyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PolicyTypeId, value, "PolicyTypeId", True)
            End Set
        End Property

        Public Property PremiumBasicPolicy As Decimal
            Get
                Return Me.m_PremiumBasicPolicy
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumBasicPolicy, value, "PremiumBasicPolicy", True)
            End Set
        End Property

        Public Property PremiumChangeWritten As Decimal
            Get
                Return Me.m_PremiumChangeWritten
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property

        Public Property PremiumFullterm As Decimal
            Get
                Return Me.m_PremiumFullterm
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        Public Property PremiumNamedNonOwned As Decimal
            Get
                Return Me.m_PremiumNamedNonOwned
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumNamedNonOwned, value, "PremiumNamedNonOwned", True)
            End Set
        End Property

        Public Property PremiumNoAutomobileExposures As Decimal
            Get
                Return Me.m_PremiumNoAutomobileExposures
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumNoAutomobileExposures, value, "PremiumNoAutomobileExposures", True)
            End Set
        End Property

        Public Property PremiumUnderinsuredMotorist As Decimal
            Get
                Return Me.m_PremiumUnderinsuredMotorist
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumUnderinsuredMotorist, value, "PremiumUnderinsuredMotorist", True)
            End Set
        End Property

        Public Property PremiumUninsuredMotorist As Decimal
            Get
                Return Me.m_PremiumUninsuredMotorist
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumUninsuredMotorist, value, "PremiumUninsuredMotorist", True)
            End Set
        End Property

        Public Property PremiumWritten As Decimal
            Get
                Return Me.m_PremiumWritten
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        Public Property PremiumYouthfulOperator As Decimal
            Get
                Return Me.m_PremiumYouthfulOperator
            End Get
            Set(ByVal value As Decimal)
                ' Sets only the premium. The YouthfulOperator count and the YouthfulOperators
                ' collection are left untouched.
                SetFieldValue(Of Decimal)(m_PremiumYouthfulOperator, value, "PremiumYouthfulOperator", True)
            End Set
        End Property

        Public Property UnderinsuredMotorist As Boolean
            Get
                Return Me.m_UnderinsuredMotorist
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_UnderinsuredMotorist, value, "UnderinsuredMotorist", True)
            End Set
        End Property

        Public Property UnderinsuredBodilyInjuryCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UnderinsuredBodilyInjuryCoverageLimitId Is Nothing Then Me.m_UnderinsuredBodilyInjuryCoverageLimitId = New IdValue
                Return Me.m_UnderinsuredBodilyInjuryCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UnderinsuredBodilyInjuryCoverageLimitId, value, "UnderinsuredBodilyInjuryCoverageLimitId", True)
            End Set
        End Property

        Public Property UnderinsuredPropertyDamageCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UnderinsuredPropertyDamageCoverageLimitId Is Nothing Then Me.m_UnderinsuredPropertyDamageCoverageLimitId = New IdValue
                Return Me.m_UnderinsuredPropertyDamageCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UnderinsuredPropertyDamageCoverageLimitId, value, "UnderinsuredPropertyDamageCoverageLimitId", True)
            End Set
        End Property

        Public Property UninsuredMotorist As Boolean
            Get
                Return Me.m_UninsuredMotorist
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_UninsuredMotorist, value, "UninsuredMotorist", True)
            End Set
        End Property

        Public Property UninsuredBodilyInjuryCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UninsuredBodilyInjuryCoverageLimitId Is Nothing Then Me.m_UninsuredBodilyInjuryCoverageLimitId = New IdValue
                Return Me.m_UninsuredBodilyInjuryCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UninsuredBodilyInjuryCoverageLimitId, value, "UninsuredBodilyInjuryCoverageLimitId", True)
            End Set
        End Property

        Public Property UninsuredPropertyDamageCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UninsuredPropertyDamageCoverageLimitId Is Nothing Then Me.m_UninsuredPropertyDamageCoverageLimitId = New IdValue
                Return Me.m_UninsuredPropertyDamageCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UninsuredPropertyDamageCoverageLimitId, value, "UninsuredPropertyDamageCoverageLimitId", True)
            End Set
        End Property

        Public Property UninsuredUnderinsuredBodilyInjuryCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UninsuredUnderinsuredBodilyInjuryCoverageLimitId Is Nothing Then Me.m_UninsuredUnderinsuredBodilyInjuryCoverageLimitId = New IdValue
                Return Me.m_UninsuredUnderinsuredBodilyInjuryCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UninsuredUnderinsuredBodilyInjuryCoverageLimitId, value, "UninsuredUnderinsuredBodilyInjuryCoverageLimitId", True)
            End Set
        End Property

        Public Property OccupancyTypeId As Integer
            Get
                Return Me.m_OccupancyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_OccupancyTypeId, value, "OccupancyTypeId", True)
            End Set
        End Property

        Public Property UninsuredUnderinsuredPropertyDamageCoverageLimitId As Diamond.Common.Objects.IdValue
            Get
                If Me.m_UninsuredUnderinsuredPropertyDamageCoverageLimitId Is Nothing Then Me.m_UninsuredUnderinsuredPropertyDamageCoverageLimitId = New IdValue
                Return Me.m_UninsuredUnderinsuredPropertyDamageCoverageLimitId
            End Get
            Set(ByVal value As Diamond.Common.Objects.IdValue)
                SetFieldValue(Of IdValue)(m_UninsuredUnderinsuredPropertyDamageCoverageLimitId, value, "UninsuredUnderinsuredPropertyDamageCoverageLimitId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or sets the youthful operator.
        ''' </summary>
        ''' <value>The youthful operator.</value>
        Public Property YouthfulOperator As Integer
            Get
                ' Reading this property has side effects. The YouthfulOperators getter never
                ' creates its collection, so it is created here when it is Nothing.
                If Me.YouthfulOperators Is Nothing Then
                    ' This assignment goes through the YouthfulOperators setter and so through
                    ' SetFieldValue, unlike the count writes further down.
                    Me.YouthfulOperators = New InsCollection(Of YouthfulOperator)
                End If

                ' An empty collection gets one entry with type id 1 and count 0, which becomes item 0,
                ' and the property reads 0. A collection that already holds entries is left as it is.
                If Me.YouthfulOperators.Count = 0 Then
                    ' The entry is created only when the list is empty. If the list already holds
                    ' entries, no new one is added and item 0 is read as it is.
                    Dim newYouthfulOperator As New YouthfulOperator
                    ' Type id 1 is the same value the setter uses when it builds an entry, so both
                    ' paths produce an entry of the same type.
                    newYouthfulOperator.YouthfulOperatorTypeId = 1
                    newYouthfulOperator.YouthfulOperatorCount = 0
                    Me.YouthfulOperators.Add(newYouthfulOperator)
                End If

                ' The scalar field is only a copy, refreshed on each read. The first collection
                ' entry holds the real value. m_YouthfulOperator is a DataMember with no
                ' DataField, so it travels in the data contract but is not a column.
                Me.m_YouthfulOperator = YouthfulOperators.Item(0).YouthfulOperatorCount
                ' Example: a collection whose first entry has a count of 3 makes this return 3 and
                ' sets m_YouthfulOperator to 3. Entries after the first are ignored.
                Return Me.m_YouthfulOperator
            End Get
            Set(ByVal value As Integer)
                ' This setter writes straight into the first entry instead of calling
                ' SetFieldValue. Whatever SetFieldValue does for the other properties does not
                ' happen here, and m_YouthfulOperator stays stale until the getter next runs.
                If Me.YouthfulOperators IsNot Nothing AndAlso Me.YouthfulOperators.Count > 0 Then
                    ' Only item 0 changes. Example: with counts 2 and 5, setting 4 leaves counts 4
                    ' and 5, and the getter then reads 4.
                    Me.YouthfulOperators.Item(0).YouthfulOperatorCount = value
                Else
                    ' A missing or empty collection is replaced by one whose first entry is built
                    ' by hand with the same type id 1 as the getter's default. A later read then
                    ' finds exactly one entry and returns the value set here.
                    Me.YouthfulOperators = New InsCollection(Of YouthfulOperator)
                    ' The collection was replaced through the YouthfulOperators setter just above,
                    ' so that swap goes through SetFieldValue even though the count written here
                    ' does not.
                    Dim newYouthfulOperator As New YouthfulOperator
                    newYouthfulOperator.YouthfulOperatorTypeId = 1
                    newYouthfulOperator.YouthfulOperatorCount = value
                    Me.YouthfulOperators.Add(newYouthfulOperator)
                End If
            End Set
        End Property

        Public Property EachAccident As Integer
            Get
                Return Me.m_EachAccident
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_EachAccident, value, "EachAccident", True)
            End Set
        End Property


        Public Property DiseasePolicyLimit As Integer
            Get
                Return Me.m_DiseasePolicyLimit
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DiseasePolicyLimit, value, "DiseasePolicyLimit", True)
            End Set
        End Property


        Public Property DiseaseEachEmployee As Integer
            Get
                Return Me.m_DiseaseEachEmployee
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DiseaseEachEmployee, value, "DiseaseEachEmployee", True)
            End Set
        End Property

        Public Property NumberOfVehicles As Short
            Get
                ' Returns the Short as stored. A caller holding a larger Integer must convert it
                ' first, and a value outside the Short range fails at that conversion, before this
                ' property is reached.
                Return Me.m_NumberOfVehicles
            End Get
            Set(ByVal value As Short)
                ' Uses SetFieldValue(Of Short), so no widening happens here. The value stays a
                ' Short from the caller to the field.
                SetFieldValue(Of Short)(m_NumberOfVehicles, value, "NumberOfVehicles", True)
            End Set
        End Property


        Public Property HasWoodBurningStove As Boolean
            Get
                Return Me.m_HasWoodBurningStove
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HasWoodBurningStove, value, "HasWoodBurningStove", True)
            End Set
        End Property

        Public Property PremiumWoodBurningStove As Decimal
            Get
                Return Me.m_PremiumWoodBurningStove
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumWoodBurningStove, value, "PremiumWoodBurningStove", True)
            End Set
        End Property

        Public Property HasSwimmingPool As Boolean
            Get
                Return Me.m_HasSwimmingPool
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HasSwimmingPool, value, "HasSwimmingPool", True)
            End Set
        End Property

        Public Property HasTrampoline As Boolean
            Get
                Return Me.m_HasTrampoline
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HasTrampoline, value, "HasTrampoline", True)
            End Set
        End Property

        Public Property UnderlyingRateFactor As Decimal
            Get
                Return Me.m_UnderlyingRateFactor
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_UnderlyingRateFactor, value, "UnderlyingRateFactor", True)
            End Set
        End Property

        Public Property MinimumPremiumFirstMillion As Integer
            Get
                Return Me.m_MinimumPremiumFirstMillion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_MinimumPremiumFirstMillion, value, "MinimumPremiumFirstMillion", True)
            End Set
        End Property

        Public Property MinimumPremiumOverFirstMillion As Integer
            Get
                Return Me.m_MinimumPremiumOverFirstMillion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_MinimumPremiumOverFirstMillion, value, "MinimumPremiumOverFirstMillion", True)
            End Set
        End Property

        Public Property PolicyModificationFactor As Decimal
            Get
                Return Me.m_PolicyModificationFactor
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PolicyModificationFactor, value, "PolicyModificationFactor", True)
            End Set
        End Property

        Public Property CoverageTypeId As Integer
            Get
                Return Me.m_CoverageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_CoverageTypeId, value, "CoverageTypeId", True)
            End Set
        End Property


        Public Property AutoCoverageTypeId As Byte
            Get
                ' Returns the Byte as stored. Callers that work in Integer ids must convert, and
                ' anything above 255 fails at that conversion.
                Return Me.m_AutoCoverageTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(Of Byte)(m_AutoCoverageTypeId, value, "AutoCoverageTypeId", True)
            End Set
        End Property

        Public Property DaycareExposure As Boolean
            Get
                Return Me.m_DaycareExposure
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_DaycareExposure, value, "DaycareExposure", True)
            End Set
        End Property


        Public Property RetroactiveDate As Diamond.Common.Objects.InsDateTime
            Get
                ' Like the other date getters, this returns the stored value with no lazy
                ' creation.
                Return Me.m_RetroactiveDate
            End Get
            Set(ByVal value As Diamond.Common.Objects.InsDateTime)
                SetFieldValue(Of InsDateTime)(m_RetroactiveDate, value, "RetroactiveDate", True)
            End Set
        End Property


        Public Property AnnualPayroll As Integer
            Get
                Return Me.m_AnnualPayroll
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AnnualPayroll, value, "AnnualPayroll", True)
            End Set
        End Property


        Public Property AnnualGrossSales As Integer
            Get
                Return Me.m_AnnualGrossSales
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AnnualGrossSales, value, "AnnualGrossSales", True)
            End Set
        End Property

#End Region

#Region " Collections (InsPolicyDetailTableObjects) "

        ''' <summary>
        ''' The collection getters create an empty collection on first read, so they never return
        ''' Nothing. If Nothing is stored through a setter, the next read creates a fresh empty
        ''' collection.
        ''' </summary>
        Public Property BusinessOwnersInformationOtherThanContractors As InsCollection(Of BusinessOwnersInformationOtherThanContractors)
            Get
                If Me.m_BusinessOwnersInformationOtherThanContractors Is Nothing Then Me.m_BusinessOwnersInformationOtherThanContractors = New InsCollection(Of BusinessOwnersInformationOtherThanContractors)
                ' Because a read stores an empty collection, a collection that was only read stops
                ' being Nothing. It is then written to the payload as an empty list instead of
                ' being left out.
                Return Me.m_BusinessOwnersInformationOtherThanContractors
            End Get
            Set(ByVal value As InsCollection(Of BusinessOwnersInformationOtherThanContractors))
                ' Collection and child setters pass False as the last SetFieldValue argument,
                ' while scalar setters pass True. Keep that split when adding members.
                SetFieldValue(Of InsCollection(Of BusinessOwnersInformationOtherThanContractors))(m_BusinessOwnersInformationOtherThanContractors, value, "BusinessOwnersInformationOtherThanContractors", False)
            End Set
        End Property

        ''' <summary>
        ''' This collection has no LinkTable attribute and is not registered in the Children map.
        ''' Only its DataMember on m_LiabilityDetails places it in the contract.
        ''' </summary>
        Public Property LiabilityDetails As InsCollection(Of LiabilityDetail)
            Get
                If Me.m_LiabilityDetails Is Nothing Then Me.m_LiabilityDetails = New InsCollection(Of LiabilityDetail)
                Return Me.m_LiabilityDetails
            End Get
            Set(ByVal value As InsCollection(Of LiabilityDetail))
                SetFieldValue(Of InsCollection(Of LiabilityDetail))(m_LiabilityDetails, value, "LiabilityDetails", False)
            End Set
        End Property

        Public Property Aircrafts As InsCollection(Of Aircraft)
            Get
                ' Aircrafts and Pilots are separate lists. Nothing in this class links an entry in
                ' one to an entry in the other.
                If Me.m_Aircrafts Is Nothing Then Me.m_Aircrafts = New InsCollection(Of Aircraft)
                Return Me.m_Aircrafts
            End Get
            Set(ByVal value As InsCollection(Of Aircraft))
                SetFieldValue(Of InsCollection(Of Aircraft))(m_Aircrafts, value, "Aircrafts", False)
            End Set
        End Property

        Public Property Airports As InsCollection(Of Airport)
            Get
                If Me.m_Airports Is Nothing Then Me.m_Airports = New InsCollection(Of Airport)
                Return Me.m_Airports
            End Get
            Set(ByVal value As InsCollection(Of Airport))
                SetFieldValue(Of InsCollection(Of Airport))(m_Airports, value, "Airports", False)
            End Set
        End Property

        Public Property Drivers As InsCollection(Of Driver)
            Get
                ' Drivers is a lazily created collection, while NamedDriver further down is a
                ' single object with no lazy creation. The two are kept independently.
                If Me.m_Drivers Is Nothing Then Me.m_Drivers = New InsCollection(Of Driver)
                Return Me.m_Drivers
            End Get
            Set(ByVal value As InsCollection(Of Driver))
                SetFieldValue(Of InsCollection(Of Driver))(m_Drivers, value, "Drivers", False)
            End Set
        End Property

        Public Property Pilots As InsCollection(Of Pilot)
            Get
                If Me.m_Pilots Is Nothing Then Me.m_Pilots = New InsCollection(Of Pilot)
                Return Me.m_Pilots
            End Get
            Set(ByVal value As InsCollection(Of Pilot))
                SetFieldValue(Of InsCollection(Of Pilot))(m_Pilots, value, "Pilots", False)
            End Set
        End Property

        Public Property MiscellaneousLiabilities As InsCollection(Of MiscellaneousLiability)
            Get
                ' This follows the same lazy pattern as the other collections in this region. It
                ' has no LinkTable and no Children entry.
                If Me.m_MiscellaneousLiabilities Is Nothing Then Me.m_MiscellaneousLiabilities = New InsCollection(Of MiscellaneousLiability)
                Return Me.m_MiscellaneousLiabilities
            End Get
            Set(ByVal value As InsCollection(Of MiscellaneousLiability))
                SetFieldValue(Of InsCollection(Of MiscellaneousLiability))(m_MiscellaneousLiabilities, value, "MiscellaneousLiabilities", False)
            End Set
        End Property

        Public Property PersonalLiabilities As InsCollection(Of PersonalLiability)
            Get
                If Me.m_PersonalLiabilities Is Nothing Then Me.m_PersonalLiabilities = New InsCollection(Of PersonalLiability)
                Return Me.m_PersonalLiabilities
            End Get
            Set(ByVal value As InsCollection(Of PersonalLiability))
                SetFieldValue(Of InsCollection(Of PersonalLiability))(m_PersonalLiabilities, value, "PersonalLiabilities", False)
            End Set
        End Property

        Public Property ProfessionalLiabilities As InsCollection(Of ProfessionalLiability)
            Get
                If Me.m_ProfessionalLiabilities Is Nothing Then Me.m_ProfessionalLiabilities = New InsCollection(Of ProfessionalLiability)
                Return Me.m_ProfessionalLiabilities
            End Get
            Set(ByVal value As InsCollection(Of ProfessionalLiability))
                SetFieldValue(Of InsCollection(Of ProfessionalLiability))(m_ProfessionalLiabilities, value, "ProfessionalLiabilities", False)
            End Set
        End Property

        Public Property RecreationalVehicles As InsCollection(Of RecreationalVehicle)
            Get
                If Me.m_RecreationalVehicles Is Nothing Then Me.m_RecreationalVehicles = New InsCollection(Of RecreationalVehicle)
                Return Me.m_RecreationalVehicles
            End Get
            Set(ByVal value As InsCollection(Of RecreationalVehicle))
                SetFieldValue(Of InsCollection(Of RecreationalVehicle))(m_RecreationalVehicles, value, "RecreationalVehicles", False)
            End Set
        End Property

        Public Property Vehicles As InsCollection(Of Vehicle)
            Get
                ' Nothing keeps NumberOfVehicles in step with this list. Example: adding three
                ' vehicles leaves NumberOfVehicles at 0 until it is set separately.
                If Me.m_Vehicles Is Nothing Then Me.m_Vehicles = New InsCollection(Of Vehicle)
                Return Me.m_Vehicles
            End Get
            Set(ByVal value As InsCollection(Of Vehicle))
                SetFieldValue(Of InsCollection(Of Vehicle))(m_Vehicles, value, "Vehicles", False)
            End Set
        End Property

        Public Property Watercrafts As InsCollection(Of Watercraft)
            Get
                If Me.m_Watercrafts Is Nothing Then Me.m_Watercrafts = New InsCollection(Of Watercraft)
                Return Me.m_Watercrafts
            End Get
            Set(ByVal value As InsCollection(Of Watercraft))
                SetFieldValue(Of InsCollection(Of Watercraft))(m_Watercrafts, value, "Watercrafts", False)
            End Set
        End Property

        ''' <summary>
        ''' The square brackets only escape the identifier. The property is still named
        ''' RVWatercrafts, and that is also the name passed to SetFieldValue and used as the
        ''' DataMember.
        ''' </summary>
        Public Property [RVWatercrafts] As InsCollection(Of RvWatercraft)
            Get
                If Me.m_RVWatercrafts Is Nothing Then Me.m_RVWatercrafts = New InsCollection(Of RvWatercraft)
                Return Me.m_RVWatercrafts
            End Get
            Set(ByVal value As InsCollection(Of RvWatercraft))
                SetFieldValue(Of InsCollection(Of RvWatercraft))(m_RVWatercrafts, value, "RVWatercrafts", False)
            End Set
        End Property

        Public Property FarmLiabilities As InsCollection(Of FarmLiability)
            Get
                If Me.m_FarmLiabilities Is Nothing Then Me.m_FarmLiabilities = New InsCollection(Of FarmLiability)
                Return Me.m_FarmLiabilities
            End Get
            Set(ByVal value As InsCollection(Of FarmLiability))
                SetFieldValue(Of InsCollection(Of FarmLiability))(m_FarmLiabilities, value, "FarmLiabilities", False)
            End Set
        End Property


        ''' <summary>
        ''' Gets or sets the locations.
        ''' </summary>
        ''' <value>The locations.</value>
        Public Property Locations As InsCollection(Of Location)
            Get
                ' Locations follows the same lazy-creation pattern. Assigning Nothing through the
                ' setter only lasts until the next read.
                If Me.m_Locations Is Nothing Then Me.m_Locations = New InsCollection(Of Location)
                Return Me.m_Locations
            End Get
            Set(ByVal value As InsCollection(Of Location))
                SetFieldValue(Of InsCollection(Of Location))(m_Locations, value, "Locations", False)
            End Set
        End Property

#End Region

#Region " Collections "

        ''' <summary>
        ''' The first array repeats this class's three key columns and adds coverage_num, so each
        ''' link row is keyed by this policy section plus the coverage. The second array lists the
        ''' link table's other columns.
        ''' </summary>
        <LinkTable("PolicyInfoCoverageLink", _
            New String() {"policy_id", "policyimage_num", "policyinfo_num", "coverage_num"}, _
            New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"}), _
         CoverageExposure(Enums.CoverageExposureID.PolicyInformationCoverages)> _
        Public Property Coverages As InsCollection(Of Coverage)
            Get
                ' Coverage is registered as a KnownType on the class, and this collection is one
                ' of the five entries in the Children map.
                If Me.m_Coverages Is Nothing Then Me.m_Coverages = New InsCollection(Of Coverage)
                Return Me.m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                ' Assigning a new collection replaces the whole list. The previous collection
                ' object is no longer referenced by this instance.
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Name is a single object, not a collection, but it is still stored through a link table
        ''' keyed by the three PolicyInfo key columns plus name_id.
        ''' </summary>
        <LinkTable("PolicyInfoNameLink", _
            New String() {"policy_id", "policyimage_num", "policyinfo_num", "name_id"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Property Name As Name
            Get
                ' There is no lazy creation here, so Name can be Nothing and callers must check.
                Return Me.m_Name
            End Get
            Set(ByVal value As Name)
                ' Passing Nothing stores Nothing, and the getter returns it as is. This is unlike
                ' the lazily created collections, which come back empty.
                SetFieldValue(Of Name)(m_Name, value, "Name", False)
            End Set
        End Property

        Public Property NamedDriver As NamedDriver
            Get
                ' Like Name, this getter can return Nothing.
                Return Me.m_NamedDriver
            End Get
            Set(ByVal value As NamedDriver)
                ' The setter follows the same pattern as Name. Unlike Name, however, this property
                ' has no LinkTable attribute.
                SetFieldValue(Of NamedDriver)(m_NamedDriver, value, "NamedDriver", False)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the other collection getters, this one has no lazy creation and can return
        ''' Nothing. YouthfulOperator checks for that before use, and any other caller has to as
        ''' well.
        ''' </summary>
        Public Property YouthfulOperators As InsCollection(Of YouthfulOperator)
            Get
                ' Reading this property does not add the default entry. Only the YouthfulOperator
                ' getter does that, so the two reads can see different states.
                Return Me.m_YouthfulOperators
            End Get
            Set(ByVal value As InsCollection(Of YouthfulOperator))
                ' Replacing the collection here also changes what YouthfulOperator reads next,
                ' because that getter always takes item 0 of this collection.
                SetFieldValue(Of InsCollection(Of YouthfulOperator))(m_YouthfulOperators, value, "YouthfulOperators", False)
            End Set
        End Property

        ''' <summary>
        ''' This uses the same key layout as the coverage link, ending in scheduledcoverage_num.
        ''' Unlike PolicyInfoCoverageLink, its other columns include neither coveragecode_id nor
        ''' packagepart_num.
        ''' </summary>
        <LinkTable("PolicyInfoScheduledCoverageLink", _
            New String() {"policy_id", "policyimage_num", "policyinfo_num", "scheduledcoverage_num"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})> _
        Public Property ScheduledCoverages As InsCollection(Of ScheduledCoverage)
            Get
                ' ScheduledCoverage is registered as a KnownType on the class. This collection and
                ' Coverages are the two lazily created collections that appear in the Children
                ' map.
                If Me.m_ScheduledCoverages Is Nothing Then Me.m_ScheduledCoverages = New InsCollection(Of ScheduledCoverage)
                Return Me.m_ScheduledCoverages
            End Get
            Set(ByVal value As InsCollection(Of ScheduledCoverage))
                SetFieldValue(Of InsCollection(Of ScheduledCoverage))(m_ScheduledCoverages, value, "ScheduledCoverages", False)
            End Set
        End Property

#End Region

#Region " Collection of Children "

        Public Overrides ReadOnly Property Children As Children
            Get
                ' The map is built once per instance, on first read. It starts from
                ' MyBase.Children, so the base type's entries are kept and these five are added to
                ' them. Each entry pairs a name with a getter and a setter lambda for that member.
                If Me.m_Children Is Nothing Then
                    ' Nothing guards this against concurrent first reads. Two threads reading at
                    ' once could each build a map, and either one could end up stored.
                    Me.m_Children = New Children(Of PolicyInfo)(MyBase.Children)

                    ' The key strings match the property names and the names passed to
                    ' SetFieldValue; keep them in step when renaming. Only these five members are
                    ' registered here. The collections in the earlier region are not added to this
                    ' map.
                    Me.m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    ' The getter lambda passes Name through as is, so a consumer of the map can
                    ' receive Nothing for this entry.
                    Me.m_Children.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
                    Me.m_Children.Add("NamedDriver", Function(x) x.NamedDriver, Sub(x, y) x.NamedDriver = y)
                    ' This lambda reads the YouthfulOperators property directly, so it can return
                    ' Nothing and never triggers the default entry that YouthfulOperator adds.
                    Me.m_Children.Add("YouthfulOperators", Function(x) x.YouthfulOperators, Sub(x, y) x.YouthfulOperators = y)
                    Me.m_Children.Add("ScheduledCoverages", Function(x) x.ScheduledCoverages, Sub(x, y) x.ScheduledCoverages = y)

                End If

                ' Every later read returns this same map instance, so changes a caller makes to it
                ' persist for the life of the object.
                Return Me.m_Children
            End Get
        End Property

        ''' <summary>
        ''' This field is NonSerialized and has no DataMember, so a deserialized instance starts
        ''' with Nothing here and the Children getter rebuilds the map on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of PolicyInfo)
        ''' <summary>
        ''' The collection fields have DataMember names but no DataField, so none of them is a
        ''' column of the PolicyInfo table. DataContractSerializer writes members without an Order
        ''' value by name, so placing them here does not change the payload.
        ''' </summary>
        <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
        Protected m_Aircrafts As InsCollection(Of Aircraft)
        <DataMember(Name:="Airports", EmitDefaultValue:=False)>
        Protected m_Airports As InsCollection(Of Airport)
        <DataMember(Name:="BusinessOwnersInformationOtherThanContractors", EmitDefaultValue:=False)>
        Protected m_BusinessOwnersInformationOtherThanContractors As InsCollection(Of BusinessOwnersInformationOtherThanContractors)
        ''' <summary>
        ''' Coverages is the only field in this list whose property also carries a CoverageExposure
        ''' attribute.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="Drivers", EmitDefaultValue:=False)>
        Protected m_Drivers As InsCollection(Of Driver)
        <DataMember(Name:="FarmLiabilities", EmitDefaultValue:=False)>
        Protected m_FarmLiabilities As InsCollection(Of FarmLiability)
        <DataMember(Name:="LiabilityDetails", EmitDefaultValue:=False)>
        Protected m_LiabilityDetails As InsCollection(Of LiabilityDetail)
        <DataMember(Name:="Locations", EmitDefaultValue:=False)>
        Protected m_Locations As InsCollection(Of Location)
        <DataMember(Name:="MiscellaneousLiabilities", EmitDefaultValue:=False)>
        Protected m_MiscellaneousLiabilities As InsCollection(Of MiscellaneousLiability)
        <DataMember(Name:="PersonalLiabilities", EmitDefaultValue:=False)>
        Protected m_PersonalLiabilities As InsCollection(Of PersonalLiability)
        <DataMember(Name:="Pilots", EmitDefaultValue:=False)>
        Protected m_Pilots As InsCollection(Of Pilot)
        <DataMember(Name:="ProfessionalLiabilities", EmitDefaultValue:=False)>
        Protected m_ProfessionalLiabilities As InsCollection(Of ProfessionalLiability)
        <DataMember(Name:="RecreationalVehicles", EmitDefaultValue:=False)>
        Protected m_RecreationalVehicles As InsCollection(Of RecreationalVehicle)
        <DataMember(Name:="RVWatercrafts", EmitDefaultValue:=False)>
        Protected m_RVWatercrafts As InsCollection(Of RvWatercraft)
        <DataMember(Name:="ScheduledCoverages", EmitDefaultValue:=False)>
        Protected m_ScheduledCoverages As InsCollection(Of ScheduledCoverage)
        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of Vehicle)
        <DataMember(Name:="Watercrafts", EmitDefaultValue:=False)>
        Protected m_Watercrafts As InsCollection(Of Watercraft)
        ''' <summary>
        ''' This is the only collection field whose getter never creates it. It is written only once
        ''' a collection has been assigned, either by a caller or by the YouthfulOperator getter or
        ''' setter.
        ''' </summary>
        <DataMember(Name:="YouthfulOperators", EmitDefaultValue:=False)>
        Protected m_YouthfulOperators As InsCollection(Of YouthfulOperator)

#End Region

#Region " Image Related Code "

        ''' <summary>
        ''' The serializer finds this hook by its attribute, not by its name. It must stay a Sub
        ''' that takes a single StreamingContext parameter, and being Friend does not stop it from
        ''' being called.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' With EmitDefaultValue False, a Nothing member is left out of the payload, so blank
            ' strings are switched to Nothing to keep them off the wire. Whitespace counts as
            ' blank: a Company of "  " is sent as absent and arrives as String.Empty on the other
            ' side.
            If String.IsNullOrWhiteSpace(Me.m_Company) Then Me.m_Company = Nothing
            ' Example: a CarrierRating of "A" is not blank, so it passes through all three hooks
            ' unchanged. Only a rating that is empty or only spaces is cleared.
            If String.IsNullOrWhiteSpace(Me.m_CarrierRating) Then Me.m_CarrierRating = Nothing
            ' LinkNumber is cleared by the same rule, even though it is also reached through
            ' IObjWithLinkNumber.
            If String.IsNullOrWhiteSpace(Me.m_LinkNumber) Then Me.m_LinkNumber = Nothing
            If String.IsNullOrWhiteSpace(Me.m_PrimaryPolicyNumber) Then Me.m_PrimaryPolicyNumber = Nothing

            ' Empty dates get the same treatment through InsDateTime's own SetToNothing, so unset
            ' dates are omitted as well.
            If Me.m_EffectiveDate.IsEmpty Then Me.m_EffectiveDate.SetToNothing()
            ' This calls a method on the field itself, so the change is made to the stored date in
            ' place, not to a copy.
            If Me.m_ExpirationDate.IsEmpty Then Me.m_ExpirationDate.SetToNothing()
            ' Clearing the retroactive date follows the same rule, so a policy section with no
            ' retroactive date sends none.
            If Me.m_RetroactiveDate.IsEmpty Then Me.m_RetroactiveDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' This runs after the object is written and undoes the Nothing values set in
        ''' OnSerializingMethod, so the strings are back to String.Empty between calls. The live
        ''' object is still changed: a whitespace-only string that went in is now String.Empty. If
        ''' writing throws before this hook runs, the fields are left Nothing.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Every field reset here must match one cleared in OnSerializingMethod and one
            ' restored in OnDeserializedMethod. A new string or date field has to be added to all
            ' three hooks together.
            If Me.m_Company Is Nothing Then Me.m_Company = String.Empty
            ' Each line only replaces Nothing. A non-blank value that was never cleared is left
            ' exactly as it was.
            If Me.m_CarrierRating Is Nothing Then Me.m_CarrierRating = String.Empty
            If Me.m_LinkNumber Is Nothing Then Me.m_LinkNumber = String.Empty
            If Me.m_PrimaryPolicyNumber Is Nothing Then Me.m_PrimaryPolicyNumber = String.Empty

            ' SetToEmpty returns each date cleared before writing to the empty state that the
            ' getters showed before serialization.
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
            If Me.m_RetroactiveDate.IsNothing Then Me.m_RetroactiveDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Members left out of the payload arrive as Nothing, and neither the
        ''' DataContractSerializer nor the formatter used for Serializable types runs field
        ''' initializers. The String.Empty defaults declared on the fields therefore do not apply to
        ''' a deserialized object, and this hook restores them.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Example: a payload with no Company element leaves m_Company as Nothing after
            ' reading. This line makes it String.Empty, so the getter returns an empty string.
            If Me.m_Company Is Nothing Then Me.m_Company = String.Empty
            If Me.m_CarrierRating Is Nothing Then Me.m_CarrierRating = String.Empty
            If Me.m_LinkNumber Is Nothing Then Me.m_LinkNumber = String.Empty
            ' A deserialized object therefore has the same four empty-string defaults as a newly
            ' constructed one.
            If Me.m_PrimaryPolicyNumber Is Nothing Then Me.m_PrimaryPolicyNumber = String.Empty

            ' Dates left out of the payload arrive in their Nothing state and are turned back to
            ' empty, the same state OnSerializedMethod leaves them in.
            If Me.m_EffectiveDate.IsNothing Then Me.m_EffectiveDate.SetToEmpty()
            If Me.m_ExpirationDate.IsNothing Then Me.m_ExpirationDate.SetToEmpty()
            If Me.m_RetroactiveDate.IsNothing Then Me.m_RetroactiveDate.SetToEmpty()

        End Sub

#End Region

    End Class

End Namespace
