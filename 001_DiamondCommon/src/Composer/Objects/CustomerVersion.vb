Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace Composer.Objects

    ''' <summary>
    ''' A data contract holding one customer version's settings. Every field is written under the
    ''' DataMember name shown, in the namespace given here. Changing either one changes the
    ''' contract, and data written under the old names will no longer load into the renamed members.
    ''' Serializable also allows formatters that write every field, and both kinds of serializer run
    ''' the hooks at the end of the class.
    ''' </summary>
    <Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Table("Connection_Composer", "CustomerVersion", Nothing, "CustomerVersion", "Version", {"customerversion_id"})>
    Public Class CustomerVersion
        Inherits ComponentBase

        ''' <summary>
        ''' Assigns the backing fields directly, so SetFieldValue is not called. An Integer field
        ''' already starts at 0, so a new instance has these values either way.
        ''' </summary>
        Public Sub New()
            ' A constructor runs only when code creates the object with New. Data contract
            ' deserialization builds the instance without calling any constructor, so these two
            ' assignments never touch a deserialized object. Its integers are 0 anyway, because an
            ' omitted member leaves the field at its type default. String fields here start as
            ' Nothing until a setter or one of the serialization hooks at the end of the class
            ' gives them a value.
            m_VersionNum = 0
            m_VersionDataId = 0
        End Sub

        'Must declare the ComponentId/CheckInNum and VersionId/VersionNum otherwise they give me an error on clone and IsMatch
        Public Overrides Property ComponentId() As Integer
            Get
                ' ComponentId has no storage of its own and reads and writes VersionId. Setting it
                ' therefore goes through VersionId's setter and is recorded under the name
                ' "VersionId".
                Return VersionId
            End Get
            Set(ByVal value As Integer)
                ' Code that holds this object as a ComponentBase and reads ComponentId gets the
                ' same number that Compare prints in its lead-in. Both come from m_VersionId.
                ' Changing one of them can never leave the other behind.
                VersionId = value
            End Set
        End Property
        ''' <summary>
        ''' CheckInNum shares storage with VersionNum in the same way, so changing either one
        ''' changes both.
        ''' </summary>
        Public Overrides Property CheckInNum() As Integer
            Get
                Return VersionNum
            End Get
            Set(ByVal value As Integer)
                ' Writing CheckInNum passes through VersionNum's setter, so SetFieldValue receives
                ' the name "VersionNum" and never "CheckInNum". The getter above likewise returns
                ' m_VersionNum, which the constructor sets to 0 on a new instance.
                VersionNum = value
            End Set
        End Property


        ''' <summary>
        ''' EmitDefaultValue:=False leaves a field out of the output when it holds its default
        ''' value: 0, False, Nothing or Guid.Empty. A receiver cannot tell a stored default from an
        ''' omitted member. This applies to every field below.
        ''' </summary>
        <DataField("version_id")>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Protected m_VersionId As Integer

        ''' <summary>
        ''' Because CheckInNum reads and writes this field, a component-level check-in number of 0
        ''' is omitted from the payload. A receiver then reads 0 through both VersionNum and
        ''' CheckInNum.
        ''' </summary>
        <DataField("version_num")>
        <DataMember(Name:="VersionNum", EmitDefaultValue:=False)>
        Protected m_VersionNum As Integer

        <DataField("customerversiondata_id")>
        <DataMember(Name:="VersionDataId", EmitDefaultValue:=False)>
        Protected m_VersionDataId As Integer

        ''' <summary>
        ''' The previous and original id and number pairs are plain stored values. Nothing in this
        ''' class derives them from VersionId or VersionNum or keeps the two halves of a pair
        ''' consistent, so setting PreviousVersionId does not change PreviousVersionNum.
        ''' </summary>
        <DataField("previous_version_id")>
        <DataMember(Name:="PreviousVersionId", EmitDefaultValue:=False)>
        Protected m_PreviousVersionId As Integer

        <DataField("previous_version_num")>
        <DataMember(Name:="PreviousVersionNum", EmitDefaultValue:=False)>
        Protected m_PreviousVersionNum As Integer

        <DataField("original_version_id")>
        <DataMember(Name:="OriginalVersionId", EmitDefaultValue:=False)>
        Protected m_OriginalVersionId As Integer

        <DataField("original_version_num")>
        <DataMember(Name:="OriginalVersionNum", EmitDefaultValue:=False)>
        Protected m_OriginalVersionNum As Integer

        ''' <summary>
        ''' CompanyStateLobId is stored apart from CompanyId, StateId and LobId. This class never
        ''' computes one from the others, so each has its own setter call and its own contract
        ''' member, and any combination of the four values can be held.
        ''' </summary>
        <DataField("companystatelob_id")>
        <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
        Protected m_CompanyStateLobId As Integer

        <DataField("company_id")>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Protected m_CompanyId As Integer

        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer

        <DataField("lob_id")>
        <DataMember(Name:="LobId", EmitDefaultValue:=False)>
        Protected m_LobId As Integer

        ''' <summary>
        ''' Compare checks neither this flag nor StaticDataHasChanged. If two versions differ only
        ''' in these two Booleans, Compare returns an empty string, as if nothing had changed.
        ''' </summary>
        <DataField("updating_previous_and_current_date")>
        <DataMember(Name:="UpdatingPreviousAndCurrentDate", EmitDefaultValue:=False)>
        Protected m_UpdatingPreviousAndCurrentDate As Boolean

        <DataField("static_data_has_changed")>
        <DataMember(Name:="StaticDataHasChanged", EmitDefaultValue:=False)>
        Protected m_StaticDataHasChanged As Boolean

        ''' <summary>
        ''' Compare labels StartDate "Effective date" and EndDate "Expiration date", so the contract
        ''' names and the change text use different words for the same values. Both the &lt;&gt;
        ''' test and the text in Compare depend on InsDateTime's own inequality operator and string
        ''' conversion.
        ''' </summary>
        <DataField("start_date")>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)>
        Protected m_StartDate As InsDateTime

        <DataField("end_date")>
        <DataMember(Name:="EndDate", EmitDefaultValue:=False)>
        Protected m_EndDate As InsDateTime

        ''' <summary>
        ''' The DataField and DataMember names are set separately and need not match. For example,
        ''' ren_eff_date is the DataField name while the contract name is RenewalEffectiveDate.
        ''' </summary>
        <DataField("ren_eff_date")>
        <DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RenewalEffectiveDate As InsDateTime

        ''' <summary>
        ''' Compare checks the four dates in the order StartDate, RenewalEffectiveDate, EndDate,
        ''' RenewalExpirationDate. That order differs from the declaration order here. Reordering
        ''' these fields does not change the wording of the output, but reordering the checks does.
        ''' </summary>
        <DataField("ren_exp_date")>
        <DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)>
        Protected m_RenewalExpirationDate As InsDateTime

        ''' <summary>
        ''' Active and Status are separate Booleans, each with its own line in Compare. "Version
        ''' active status" in the change text refers to Active, while Status gets its own phrase
        ''' much later in the list.
        ''' </summary>
        <DataField("active")>
        <DataMember(Name:="Active", EmitDefaultValue:=False)>
        Protected m_Active As Boolean

        ''' <summary>
        ''' RateObject is covered by all three serialization hooks but has no check in Compare. The
        ''' hook lists and the Compare checks therefore cover different sets of fields.
        ''' </summary>
        <DataField("rate_object")>
        <DataMember(Name:="RateObject", EmitDefaultValue:=False)>
        Protected m_RateObject As String

        <DataField("exclude_from_new_business")>
        <DataMember(Name:="ExcludeFromNewBusiness", EmitDefaultValue:=False)>
        Protected m_ExcludeFromNewBusiness As Boolean

        <DataField("exclude_from_renewal")>
        <DataMember(Name:="ExcludeFromRenewal", EmitDefaultValue:=False)>
        Protected m_ExcludeFromRenewal As Boolean

        ''' <summary>
        ''' A String field can hold Nothing, "" or text. Compare treats Nothing and "" as equal, but
        ''' it does not treat "" and " " as equal, so a change from "" to " " is reported. The
        ''' serializing hook, by contrast, turns both into Nothing.
        ''' </summary>
        <DataField("ui_control")>
        <DataMember(Name:="UiControl", EmitDefaultValue:=False)>
        Protected m_UiControl As String

        <DataField("business_object")>
        <DataMember(Name:="BusinessObject", EmitDefaultValue:=False)>
        Protected m_BusinessObject As String

        ''' <summary>
        ''' Compare reports changes to this name but not to DetailTypeLibGuid, declared just below.
        ''' If only the Guid changes, Compare produces no text for this pair.
        ''' </summary>
        <DataField("detail_typelib")>
        <DataMember(Name:="DetailTypeLib", EmitDefaultValue:=False)>
        Protected m_DetailTypeLib As String

        ''' <summary>
        ''' Guid.Empty is the default here, so an empty Guid is never written out.
        ''' </summary>
        <DataField("detail_typelib_guid")>
        <DataMember(Name:="DetailTypeLibGuid", EmitDefaultValue:=False)>
        Protected m_DetailTypeLibGuid As Guid

        <DataField("company_dll")>
        <DataMember(Name:="CompanyDll", EmitDefaultValue:=False)>
        Protected m_CompanyDll As String

        ''' <summary>
        ''' The Integer day counts have no range check anywhere in this class. A negative value such
        ''' as -5 is stored, serialized and reported by Compare like any other nonzero number. Only
        ''' 0 is left out of the payload.
        ''' </summary>
        <DataField("binderdays")>
        <DataMember(Name:="BinderDays", EmitDefaultValue:=False)>
        Protected m_BinderDays As Integer

        ''' <summary>
        ''' RenewalLeadDays gets a line in Compare, while PreprocessRenewalLeadDays, declared
        ''' further down, does not. Both are plain Integers with no link between them.
        ''' </summary>
        <DataField("renewalleaddays")>
        <DataMember(Name:="RenewalLeadDays", EmitDefaultValue:=False)>
        Protected m_RenewalLeadDays As Integer

        <DataField("printing_object")>
        <DataMember(Name:="PrintingObject", EmitDefaultValue:=False)>
        Protected m_PrintingObject As String

        <DataField("territory_table")>
        <DataMember(Name:="TerritoryTable", EmitDefaultValue:=False)>
        Protected m_TerritoryTable As String

        <DataField("issueautomaticrenewals")>
        <DataMember(Name:="IssueAutomaticRenewals", EmitDefaultValue:=False)>
        Protected m_IssueAutomaticRenewals As Boolean

        <DataField("companyui_dll")>
        <DataMember(Name:="CompanyUiDll", EmitDefaultValue:=False)>
        Protected m_CompanyUiDll As String

        ''' <summary>
        ''' The two connection type ids are independent Integers. Compare prints each one as a bare
        ''' number, such as "Static Connection Type Id has been changed to 3", with no lookup of
        ''' what the number refers to.
        ''' </summary>
        <DataField("static_connectiontype_id")>
        <DataMember(Name:="StaticConnectionTypeId", EmitDefaultValue:=False)>
        Protected m_StaticConnectionTypeId As Integer

        <DataField("data_connectiontype_id")>
        <DataMember(Name:="DataConnectionTypeId", EmitDefaultValue:=False)>
        Protected m_DataConnectionTypeId As Integer

        <DataField("calcprorata_roundto_id")>
        <DataMember(Name:="CalculateProrataRoundToId", EmitDefaultValue:=False)>
        Protected m_CalculateProrataRoundToId As Integer

        <DataField("shortrateoption_id")>
        <DataMember(Name:="ShortRateOptionId", EmitDefaultValue:=False)>
        Protected m_ShortRateOptionId As Integer

        ''' <summary>
        ''' A value of exactly 0 is left out of the output, so a receiver reads it back as 0.
        ''' </summary>
        <DataField("shortrate_percentage_tokeep")>
        <DataMember(Name:="ShortRatePercentageToKeep", EmitDefaultValue:=False)>
        Protected m_ShortRatePercentageToKeep As Decimal

        <DataField("automaticrenewaloptions_id")>
        <DataMember(Name:="AutomaticRenewalOptionsId", EmitDefaultValue:=False)>
        Protected m_AutomaticRenewalOptionsId As Integer

        ''' <summary>
        ''' Status is a Boolean, so Compare reports it as "set to True" or "set to False" rather
        ''' than "changed to".
        ''' </summary>
        <DataField("status")>
        <DataMember(Name:="Status", EmitDefaultValue:=False)>
        Protected m_Status As Boolean

        ''' <summary>
        ''' NonRenewalNoticeDays, NonRenewDays, CancelLeadDays and the three RenewalOffer day counts
        ''' each get their own Compare line. AutoManCancelNoticeDays, declared below, has none, so a
        ''' change to it alone yields an empty result.
        ''' </summary>
        <DataField("nonrenewalnoticedays")>
        <DataMember(Name:="NonRenewalNoticeDays", EmitDefaultValue:=False)>
        Protected m_NonRenewalNoticeDays As Integer

        <DataField("renewaloffergraceperioddays")>
        <DataMember(Name:="RenewalOfferGracePeriodDays", EmitDefaultValue:=False)>
        Protected m_RenewalOfferGracePeriodDays As Integer

        <DataField("renewalofferleaddays")>
        <DataMember(Name:="RenewalOfferLeadDays", EmitDefaultValue:=False)>
        Protected m_RenewalOfferLeadDays As Integer

        <DataField("renewalofferupgradedays")>
        <DataMember(Name:="RenewalOfferUpgradeDays", EmitDefaultValue:=False)>
        Protected m_RenewalOfferUpgradeDays As Integer

        <DataField("companybilling_dll")>
        <DataMember(Name:="CompanyBillingDll", EmitDefaultValue:=False)>
        Protected m_CompanyBillingDll As String

        <DataField("nonrenewdays")>
        <DataMember(Name:="NonRenewDays", EmitDefaultValue:=False)>
        Protected m_NonRenewDays As Integer

        <DataField("cancelleaddays")>
        <DataMember(Name:="CancelLeadDays", EmitDefaultValue:=False)>
        Protected m_CancelLeadDays As Integer

        ''' <summary>
        ''' StatsBureauNumber is a String kept beside the Integer StatsBureauId. Only the String is
        ''' compared, and only the String is blanked and restored by the serialization hooks,
        ''' because the hooks handle String fields alone.
        ''' </summary>
        <DataField("statsbureau_number")>
        <DataMember(Name:="StatsBureauNumber", EmitDefaultValue:=False)>
        Protected m_StatsBureauNumber As String

        <DataField("statsbureau_id")>
        <DataMember(Name:="StatsBureauId", EmitDefaultValue:=False)>
        Protected m_StatsBureauId As Integer

        <DataField("statsbusinesstype_id")>
        <DataMember(Name:="StatsBusinessTypeId", EmitDefaultValue:=False)>
        Protected m_StatsBusinessTypeId As Integer

        <DataField("automancancelnoticedays")>
        <DataMember(Name:="AutoManCancelNoticeDays", EmitDefaultValue:=False)>
        Protected m_AutoManCancelNoticeDays As Integer

        <DataField("preprocess_renewalleaddays")>
        <DataMember(Name:="PreprocessRenewalLeadDays", EmitDefaultValue:=False)>
        Protected m_PreprocessRenewalLeadDays As Integer

        <DataField("automatedunderwriting_object")>
        <DataMember(Name:="AutomatedUnderwritingObject", EmitDefaultValue:=False)>
        Protected m_AutomatedUnderwritingObject As String

        <DataField("statslobcategory_id")>
        <DataMember(Name:="StatsLobCategoryId", EmitDefaultValue:=False)>
        Protected m_StatsLobCategoryId As Integer

        ''' <summary>
        ''' Each assembly-name field is paired with a class-name field. Nothing here checks that
        ''' both halves of a pair are set. Compare reports each half on its own line, and the hooks
        ''' blank and restore each half independently.
        ''' </summary>
        <DataField("ui_assemblyname")>
        <DataMember(Name:="UiAssemblyName", EmitDefaultValue:=False)>
        Protected m_UiAssemblyName As String
        <DataField("ui_classname")>
        <DataMember(Name:="UiClassname", EmitDefaultValue:=False)>
        Protected m_UiClassname As String

        <DataField("ui_premiumaudit_assemblyname")>
        <DataMember(Name:="UiPremiumAuditAssemblyName", EmitDefaultValue:=False)>
        Protected m_UiPremiumAuditAssemblyName As String
        <DataField("ui_premiumaudit_classname")>
        <DataMember(Name:="UiPremiumAuditClassname", EmitDefaultValue:=False)>
        Protected m_UiPremiumAuditClassname As String

        <DataField("common_assemblyname")>
        <DataMember(Name:="CommonAssemblyName", EmitDefaultValue:=False)>
        Protected m_CommonAssemblyName As String
        <DataField("common_classname")>
        <DataMember(Name:="CommonClassName", EmitDefaultValue:=False)>
        Protected m_CommonClassName As String

        <DataField("business_assemblyname")>
        <DataMember(Name:="BusinessAssemblyName", EmitDefaultValue:=False)>
        Protected m_BusinessAssemblyName As String
        <DataField("business_classname")>
        <DataMember(Name:="BusinessClassName", EmitDefaultValue:=False)>
        Protected m_BusinessClassName As String

        <DataField("company_assemblyname")>
        <DataMember(Name:="CompanyAssemblyName", EmitDefaultValue:=False)>
        Protected m_CompanyAssemblyName As String
        <DataField("company_classname")>
        <DataMember(Name:="CompanyClassName", EmitDefaultValue:=False)>
        Protected m_CompanyClassName As String

        <DataField("billing_assemblyname")>
        <DataMember(Name:="BillingAssemblyName", EmitDefaultValue:=False)>
        Protected m_BillingAssemblyName As String
        <DataField("billing_classname")>
        <DataMember(Name:="BillingClassName", EmitDefaultValue:=False)>
        Protected m_BillingClassName As String

        <DataField("print_assemblyname")>
        <DataMember(Name:="PrintAssemblyName", EmitDefaultValue:=False)>
        Protected m_PrintAssemblyName As String
        <DataField("print_classname")>
        <DataMember(Name:="PrintClassName", EmitDefaultValue:=False)>
        Protected m_PrintClassName As String

        ''' <summary>
        ''' This class name has no assembly-name partner among the fields, unlike the Ui, Common,
        ''' Business, Company, Billing, Print and GeoCode pairs around it.
        ''' </summary>
        <DataField("billing_forms_classname")>
        <DataMember(Name:="BillingFormsClassName", EmitDefaultValue:=False)>
        Protected m_BillingFormsClassName As String
        <DataField("create_default")>
        <DataMember(Name:="CreateDefault", EmitDefaultValue:=False)>
        Protected m_CreateDefault As Boolean

        <DataField("geocode_assemblyname")>
        <DataMember(Name:="GeoCodeAssemblyName", EmitDefaultValue:=False)>
        Protected m_GeoCodeAssemblyName As String
        <DataField("geocode_classname")>
        <DataMember(Name:="GeoCodeClassName", EmitDefaultValue:=False)>
        Protected m_GeoCodeClassName As String

        <DataField("package_version")>
        <DataMember(Name:="PackageVersion", EmitDefaultValue:=False)>
        Protected m_PackageVersion As Boolean

        <DataField("is_underlying_policy_version")>
        <DataMember(Name:="IsUnderlyingPolicyVersion", EmitDefaultValue:=False)>
        Protected m_IsUnderlyingPolicyVersion As Boolean

        <DataField("should_coverageratingversion_be_used")>
        <DataMember(Name:="ShouldCoverageRatingVersionBeUsed", EmitDefaultValue:=False)>
        Protected m_ShouldCoverageRatingVersionBeUsed As Boolean

        ''' <summary>
        ''' ApplyTaxCode and ApplyTaxCodeToCheckedRiskOnly, declared a few lines below, are
        ''' independent Booleans. This class never makes one depend on the other, and Compare
        ''' reports each one separately.
        ''' </summary>
        <DataField("apply_taxcode")>
        <DataMember(Name:="ApplyTaxCode", EmitDefaultValue:=False)>
        Protected m_ApplyTaxCode As Boolean

        <DataField("perform_ppc_lookup")>
        <DataMember(Name:="PerformPPCLookup", EmitDefaultValue:=False)>
        Protected m_PerformPPCLookup As Boolean

        <DataField("apply_taxcode_to_checked_risk_only")>
        <DataMember(Name:="ApplyTaxCodeToCheckedRiskOnly", EmitDefaultValue:=False)>
        Protected m_ApplyTaxCodeToCheckedRiskOnly As Boolean

        <DataField("allow_image_defaulting_after_package_parts_changed")>
        <DataMember(Name:="AllowImageDefaultingAfterPackagePartsChanged", EmitDefaultValue:=False)>
        Protected m_AllowImageDefaultingAfterPackagePartsChanged As Boolean

        <DataField("archive_renewal_underwriting")>
        <DataMember(Name:="ArchiveRenewalUnderwriting", EmitDefaultValue:=False)>
        Protected m_ArchiveRenewalUnderwriting As Boolean

        <DataField("process_converted_renewal")>
        <DataMember(Name:="ProcessConvertedRenewal", EmitDefaultValue:=False)>
        Protected m_ProcessConvertedRenewal As Boolean

        <DataField("show_sic_lookup")>
        <DataMember(Name:="ShowSICLookup", EmitDefaultValue:=False)>
        Protected m_ShowSICLookup As Boolean

        <DataField("show_naics_lookup")>
        <DataMember(Name:="ShowNAICSLookup", EmitDefaultValue:=False)>
        Protected m_ShowNAICSLookup As Boolean

        ''' <summary>
        ''' Compare checks ProcessStats but not StatPlanId. Switching only the stat plan from one id
        ''' to another gives an empty result from Compare.
        ''' </summary>
        <DataField("statplan_id")>
        <DataMember(Name:="StatPlanId", EmitDefaultValue:=False)>
        Protected m_StatPlanId As Integer

        <DataField("process_stats")>
        <DataMember(Name:="ProcessStats", EmitDefaultValue:=False)>
        Protected m_ProcessStats As Boolean

        ''' <summary>
        ''' RenewalObject is the last String in the field list and the last line of each
        ''' serialization hook. A String field left out of the hooks would be written as an empty
        ''' element whenever it holds "", and it would stay Nothing after being deserialized without
        ''' its member.
        ''' </summary>
        <DataField("renewal_object")>
        <DataMember(Name:="RenewalObject", EmitDefaultValue:=False)>
        Protected m_RenewalObject As String

        ''' <summary>
        ''' This field has no DataField or DataMember attribute, so it is outside the data contract
        ''' and the DataField mapping.
        ''' </summary>
        <Obsolete("Use the VehicleLookupDateTypeId field instead")>
        Protected m_VehicleUpdateLookupTypeId As Byte

        ''' <summary>
        ''' Stored as a Byte, so only values from 0 to 255 fit. A value of 0 is left out of the
        ''' output.
        ''' </summary>
        <DataField("vehiclelookupdatetype_id")>
        <DataMember(Name:="VehicleLookupDateTypeId", EmitDefaultValue:=False)>
        Protected m_VehicleLookupDateTypeId As Byte

        ''' <summary>
        ''' These three Booleans are also the last three checks in Compare. When they differ, their
        ''' phrases close the change text, just before the full stop that formatString adds.
        ''' </summary>
        <DataField("order_location_insight")>
        <DataMember(Name:="OrderLocationInsight", EmitDefaultValue:=False)>
        Protected m_OrderLocationInsight As Boolean

        <DataField("enable_address_verification")>
        <DataMember(Name:="EnableAddressVerification", EmitDefaultValue:=False)>
        Protected m_EnableAddressVerification As Boolean

        <DataField("enable_address_verification_renewal")>
        <DataMember(Name:="EnableAddressVerificationRenewal", EmitDefaultValue:=False)>
        Protected m_EnableAddressVerificationRenewal As Boolean

        ''' <summary>
        ''' VersionId backs ComponentId and supplies the number shown in Compare's lead-in. Compare
        ''' itself never compares VersionId between the two instances.
        ''' </summary>
        Public Property VersionId As Integer
            Get
                ' The getter returns the field directly with no fallback. An instance deserialized
                ' from a payload without VersionId therefore reads 0 here and through ComponentId.
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                ' Each setter passes its own property name as a string to SetFieldValue. If a
                ' property is renamed, that string must be updated by hand, because the compiler
                ' does not check it.
                SetFieldValue(m_VersionId, value, "VersionId", True)
            End Set
        End Property


        Public Property VersionNum As Integer
            Get
                Return m_VersionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionNum, value, "VersionNum", True)
            End Set
        End Property

        Public Property VersionDataId As Integer
            Get
                Return m_VersionDataId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionDataId, value, "VersionDataId", True)
            End Set
        End Property

        Public Property PreviousVersionId As Integer
            Get
                Return m_PreviousVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PreviousVersionId, value, "PreviousVersionId", True)
            End Set
        End Property

        Public Property PreviousVersionNum As Integer
            Get
                Return m_PreviousVersionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PreviousVersionNum, value, "PreviousVersionNum", True)
            End Set
        End Property

        Public Property OriginalVersionId As Integer
            Get
                Return m_OriginalVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OriginalVersionId, value, "OriginalVersionId", True)
            End Set
        End Property

        Public Property OriginalVersionNum As Integer
            Get
                Return m_OriginalVersionNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OriginalVersionNum, value, "OriginalVersionNum", True)
            End Set
        End Property

        Public Property CompanyStateLobId As Integer
            Get
                Return m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property StateId As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        Public Property LobId As Integer
            Get
                Return m_LobId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LobId, value, "LobId", True)
            End Set
        End Property

        Public Property UpdatingPreviousAndCurrentDate As Boolean
            Get
                Return m_UpdatingPreviousAndCurrentDate
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UpdatingPreviousAndCurrentDate, value, "UpdatingPreviousAndCurrentDate", True)
            End Set
        End Property

        Public Property StaticDataHasChanged As Boolean
            Get
                Return m_StaticDataHasChanged
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_StaticDataHasChanged, value, "StaticDataHasChanged", True)
            End Set
        End Property

        Public Property StartDate As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_StartDate, value, "StartDate", True)
            End Set
        End Property

        Public Property EndDate As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EndDate, value, "EndDate", True)
            End Set
        End Property

        Public Property RenewalEffectiveDate As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate", True)
            End Set
        End Property

        Public Property RenewalExpirationDate As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate", True)
            End Set
        End Property

        Public Property Active As Boolean
            Get
                Return m_Active
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Active, value, "Active", True)
            End Set
        End Property

        Public Property RateObject As String
            Get
                Return m_RateObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RateObject, value, "RateObject", True)
            End Set
        End Property

        Public Property ExcludeFromNewBusiness As Boolean
            Get
                Return m_ExcludeFromNewBusiness
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExcludeFromNewBusiness, value, "ExcludeFromNewBusiness", True)
            End Set
        End Property

        Public Property ExcludeFromRenewal As Boolean
            Get
                Return m_ExcludeFromRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExcludeFromRenewal, value, "ExcludeFromRenewal", True)
            End Set
        End Property

        Public Property UiControl As String
            Get
                Return m_UiControl
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UiControl, value, "UiControl", True)
            End Set
        End Property

        Public Property BusinessObject As String
            Get
                Return m_BusinessObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BusinessObject, value, "BusinessObject", True)
            End Set
        End Property

        Public Property DetailTypeLib As String
            Get
                Return m_DetailTypeLib
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DetailTypeLib, value, "DetailTypeLib", True)
            End Set
        End Property

        Public Property DetailTypeLibGuid As Guid
            Get
                Return m_DetailTypeLibGuid
            End Get
            Set(ByVal value As Guid)
                SetFieldValue(m_DetailTypeLibGuid, value, "DetailTypeLibGuid", True)
            End Set
        End Property

        Public Property CompanyDll As String
            Get
                Return m_CompanyDll
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyDll, value, "CompanyDll", True)
            End Set
        End Property

        Public Property BinderDays As Integer
            Get
                Return m_BinderDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_BinderDays, value, "BinderDays", True)
            End Set
        End Property

        Public Property RenewalLeadDays As Integer
            Get
                Return m_RenewalLeadDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalLeadDays, value, "RenewalLeadDays", True)
            End Set
        End Property

        Public Property PrintingObject As String
            Get
                Return m_PrintingObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrintingObject, value, "PrintingObject", True)
            End Set
        End Property

        Public Property TerritoryTable As String
            Get
                Return m_TerritoryTable
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TerritoryTable, value, "TerritoryTable", True)
            End Set
        End Property

        Public Property IssueAutomaticRenewals As Boolean
            Get
                Return m_IssueAutomaticRenewals
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IssueAutomaticRenewals, value, "IssueAutomaticRenewals", True)
            End Set
        End Property

        Public Property CompanyUiDll As String
            Get
                Return m_CompanyUiDll
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyUiDll, value, "CompanyUiDll", True)
            End Set
        End Property

        Public Property StaticConnectionTypeId As Integer
            Get
                Return m_StaticConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StaticConnectionTypeId, value, "StaticConnectionTypeId", True)
            End Set
        End Property

        Public Property DataConnectionTypeId As Integer
            Get
                Return m_DataConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DataConnectionTypeId, value, "DataConnectionTypeId", True)
            End Set
        End Property

        Public Property CalculateProrataRoundToId As Integer
            Get
                Return m_CalculateProrataRoundToId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CalculateProrataRoundToId, value, "CalculateProrataRoundToId", True)
            End Set
        End Property

        Public Property ShortRateOptionId As Integer
            Get
                Return m_ShortRateOptionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ShortRateOptionId, value, "ShortRateOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Neither accessor applies rounding or a range. A value such as 150 or -5 is stored as
        ''' given and passed unchanged to SetFieldValue.
        ''' </summary>
        Public Property ShortRatePercentageToKeep As Decimal
            Get
                Return m_ShortRatePercentageToKeep
            End Get
            Set(ByVal value As Decimal)
                ' Decimal equality ignores trailing zeros. If this instance holds 10.00 and the
                ' other holds 10.0, Compare sees no change, even though the two values would print
                ' differently.
                SetFieldValue(m_ShortRatePercentageToKeep, value, "ShortRatePercentageToKeep", True)
            End Set
        End Property

        Public Property AutomaticRenewalOptionsId As Integer
            Get
                Return m_AutomaticRenewalOptionsId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AutomaticRenewalOptionsId, value, "AutomaticRenewalOptionsId", True)
            End Set
        End Property

        Public Property Status As Boolean
            Get
                Return m_Status
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Status, value, "Status", True)
            End Set
        End Property

        Public Property NonRenewalNoticeDays As Integer
            Get
                Return m_NonRenewalNoticeDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NonRenewalNoticeDays, value, "NonRenewalNoticeDays", True)
            End Set
        End Property

        Public Property RenewalOfferGracePeriodDays As Integer
            Get
                Return m_RenewalOfferGracePeriodDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalOfferGracePeriodDays, value, "RenewalOfferGracePeriodDays", True)
            End Set
        End Property

        Public Property RenewalOfferLeadDays As Integer
            Get
                Return m_RenewalOfferLeadDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalOfferLeadDays, value, "RenewalOfferLeadDays", True)
            End Set
        End Property

        Public Property RenewalOfferUpgradeDays As Integer
            Get
                Return m_RenewalOfferUpgradeDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RenewalOfferUpgradeDays, value, "RenewalOfferUpgradeDays", True)
            End Set
        End Property

        Public Property CompanyBillingDll As String
            Get
                Return m_CompanyBillingDll
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyBillingDll, value, "CompanyBillingDll", True)
            End Set
        End Property

        Public Property NonRenewDays As Integer
            Get
                Return m_NonRenewDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NonRenewDays, value, "NonRenewDays", True)
            End Set
        End Property

        Public Property CancelLeadDays As Integer
            Get
                Return m_CancelLeadDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CancelLeadDays, value, "CancelLeadDays", True)
            End Set
        End Property

        Public Property StatsBureauNumber As String
            Get
                Return m_StatsBureauNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StatsBureauNumber, value, "StatsBureauNumber", True)
            End Set
        End Property

        Public Property StatsBureauId As Integer
            Get
                Return m_StatsBureauId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatsBureauId, value, "StatsBureauId", True)
            End Set
        End Property

        Public Property StatsBusinessTypeId As Integer
            Get
                Return m_StatsBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatsBusinessTypeId, value, "StatsBusinessTypeId", True)
            End Set
        End Property

        Public Property AutoManCancelNoticeDays As Integer
            Get
                Return m_AutoManCancelNoticeDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AutoManCancelNoticeDays, value, "AutoManCancelNoticeDays", True)
            End Set
        End Property

        Public Property PreprocessRenewalLeadDays As Integer
            Get
                Return m_PreprocessRenewalLeadDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PreprocessRenewalLeadDays, value, "PreprocessRenewalLeadDays", True)
            End Set
        End Property

        Public Property AutomatedUnderwritingObject As String
            Get
                Return m_AutomatedUnderwritingObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AutomatedUnderwritingObject, value, "AutomatedUnderwritingObject", True)
            End Set
        End Property

        Public Property StatsLobCategoryId As Integer
            Get
                Return m_StatsLobCategoryId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatsLobCategoryId, value, "StatsLobCategoryId", True)
            End Set
        End Property

        Public Property UiAssemblyName As String
            Get
                Return m_UiAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UiAssemblyName, value, "UiAssemblyName", True)
            End Set
        End Property

        Public Property UiClassname As String
            Get
                Return m_UiClassname
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UiClassname, value, "UiClassname", True)
            End Set
        End Property

        Public Property UiPremiumAuditAssemblyName As String
            Get
                Return m_UiPremiumAuditAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UiPremiumAuditAssemblyName, value, "UiPremiumAuditAssemblyName", True)
            End Set
        End Property

        Public Property UiPremiumAuditClassname As String
            Get
                Return m_UiPremiumAuditClassname
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UiPremiumAuditClassname, value, "UiPremiumAuditClassname", True)
            End Set
        End Property

        Public Property CommonAssemblyName As String
            Get
                Return m_CommonAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CommonAssemblyName, value, "CommonAssemblyName", True)
            End Set
        End Property

        Public Property CommonClassName As String
            Get
                Return m_CommonClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CommonClassName, value, "CommonClassName", True)
            End Set
        End Property

        Public Property BusinessAssemblyName As String
            Get
                Return m_BusinessAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BusinessAssemblyName, value, "BusinessAssemblyName", True)
            End Set
        End Property

        Public Property BusinessClassName As String
            Get
                Return m_BusinessClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BusinessClassName, value, "BusinessClassName", True)
            End Set
        End Property

        Public Property CompanyAssemblyName As String
            Get
                Return m_CompanyAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyAssemblyName, value, "CompanyAssemblyName", True)
            End Set
        End Property

        Public Property CompanyClassName As String
            Get
                Return m_CompanyClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CompanyClassName, value, "CompanyClassName", True)
            End Set
        End Property

        Public Property BillingAssemblyName As String
            Get
                Return m_BillingAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BillingAssemblyName, value, "BillingAssemblyName", True)
            End Set
        End Property

        Public Property BillingClassName As String
            Get
                Return m_BillingClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BillingClassName, value, "BillingClassName", True)
            End Set
        End Property

        Public Property PrintAssemblyName As String
            Get
                Return m_PrintAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrintAssemblyName, value, "PrintAssemblyName", True)
            End Set
        End Property

        Public Property PrintClassName As String
            Get
                Return m_PrintClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrintClassName, value, "PrintClassName", True)
            End Set
        End Property

        Public Property BillingFormsClassName As String
            Get
                Return m_BillingFormsClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BillingFormsClassName, value, "BillingFormsClassName", True)
            End Set
        End Property

        Public Property CreateDefault As Boolean
            Get
                Return m_CreateDefault
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CreateDefault, value, "CreateDefault", True)
            End Set
        End Property

        Public Property GeoCodeAssemblyName As String
            Get
                Return m_GeoCodeAssemblyName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_GeoCodeAssemblyName, value, "GeoCodeAssemblyName", True)
            End Set
        End Property

        Public Property GeoCodeClassName As String
            Get
                Return m_GeoCodeClassName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_GeoCodeClassName, value, "GeoCodeClassName", True)
            End Set
        End Property

        Public Property PackageVersion As Boolean
            Get
                Return m_PackageVersion
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PackageVersion, value, "PackageVersion", True)
            End Set
        End Property

        Public Property IsUnderlyingPolicyVersion As Boolean
            Get
                Return m_IsUnderlyingPolicyVersion
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsUnderlyingPolicyVersion, value, "IsUnderlyingPolicyVersion", True)
            End Set
        End Property

        Public Property ShouldCoverageRatingVersionBeUsed As Boolean
            Get
                Return m_ShouldCoverageRatingVersionBeUsed
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShouldCoverageRatingVersionBeUsed, value, "ShouldCoverageRatingVersionBeUsed", True)
            End Set
        End Property

        Public Property ApplyTaxCode As Boolean
            Get
                Return m_ApplyTaxCode
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ApplyTaxCode, value, "ApplyTaxCode", True)
            End Set
        End Property

        Public Property PerformPPCLookup As Boolean
            Get
                Return m_PerformPPCLookup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PerformPPCLookup, value, "PerformPPCLookup", True)
            End Set
        End Property

        Public Property ApplyTaxCodeToCheckedRiskOnly As Boolean
            Get
                Return m_ApplyTaxCodeToCheckedRiskOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ApplyTaxCodeToCheckedRiskOnly, value, "ApplyTaxCodeToCheckedRiskOnly", True)
            End Set
        End Property

        Public Property AllowImageDefaultingAfterPackagePartsChanged As Boolean
            Get
                Return m_AllowImageDefaultingAfterPackagePartsChanged
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_AllowImageDefaultingAfterPackagePartsChanged, value, "AllowImageDefaultingAfterPackagePartsChanged", True)
            End Set
        End Property

        Public Property ArchiveRenewalUnderwriting As Boolean
            Get
                Return m_ArchiveRenewalUnderwriting
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ArchiveRenewalUnderwriting, value, "ArchiveRenewalUnderwriting", True)
            End Set
        End Property

        Public Property ProcessConvertedRenewal As Boolean
            Get
                Return m_ProcessConvertedRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ProcessConvertedRenewal, value, "ProcessConvertedRenewal", True)
            End Set
        End Property

        Public Property ShowSICLookup As Boolean
            Get
                Return m_ShowSICLookup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowSICLookup, value, "ShowSICLookup", True)
            End Set
        End Property

        Public Property ShowNAICSLookup As Boolean
            Get
                Return m_ShowNAICSLookup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowNAICSLookup, value, "ShowNAICSLookup", True)
            End Set
        End Property

        Public Property StatPlanId As Integer
            Get
                Return m_StatPlanId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatPlanId, value, "StatPlanId", True)
            End Set
        End Property

        Public Property ProcessStats As Boolean
            Get
                Return m_ProcessStats
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ProcessStats, value, "ProcessStats", True)
            End Set
        End Property

        Public Property RenewalObject As String
            Get
                Return m_RenewalObject
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_RenewalObject, value, "RenewalObject", True)
            End Set
        End Property

        ''' <summary>
        ''' Forwards to VehicleLookupDateTypeId, so reading or writing either property works on the
        ''' same stored value. The obsolete backing field declared above is not touched here.
        ''' </summary>
        <Obsolete("Use the VehicleLookupDateTypeId field instead")>
        Public Property VehicleUpdateLookupTypeId As Byte
            Get
                Return VehicleLookupDateTypeId
            End Get
            Set(ByVal value As Byte)
                ' Assigning through the obsolete name ends in the newer setter. SetFieldValue
                ' therefore receives the name "VehicleLookupDateTypeId", never
                ' "VehicleUpdateLookupTypeId".
                VehicleLookupDateTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' The parameter is a Byte, so a caller holding an Integer such as 300 must convert it
        ''' first. Visual Basic's CByte throws an OverflowException for that value rather than
        ''' wrapping it.
        ''' </summary>
        Public Property VehicleLookupDateTypeId As Byte
            Get
                Return m_VehicleLookupDateTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_VehicleLookupDateTypeId, value, "VehicleLookupDateTypeId", True)
            End Set
        End Property

        Public Property OrderLocationInsight As Boolean
            Get
                Return m_OrderLocationInsight
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OrderLocationInsight, value, "OrderLocationInsight", True)
            End Set
        End Property

        Public Property EnableAddressVerification As Boolean
            Get
                Return m_EnableAddressVerification
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EnableAddressVerification, value, "EnableAddressVerification", True)
            End Set
        End Property

        Public Property EnableAddressVerificationRenewal As Boolean
            Get
                Return m_EnableAddressVerificationRenewal
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EnableAddressVerificationRenewal, value, "EnableAddressVerificationRenewal", True)
            End Set
        End Property

        ''' <summary>
        ''' Joins the list into one sentence and changes the caller's list in place. Item 0 is
        ''' treated as a lead-in and never gets a separator. With only the lead-in, or an empty
        ''' list, the result is an empty string. A list of Nothing throws on the first Count.
        ''' </summary>
        Protected Shared Function formatString(ByVal stringList As List(Of String)) As String

            ' Trace for a list of lead-in, "A", "B", "C". The loop turns items 1 and 2 into "A, "
            ' and "B, ", and item 3 becomes "and C". Item 1 then gains a leading space, and the
            ' join gives "lead-in: A, B, and C.". The comma before "and" comes from item 2's own
            ' separator.
            Dim returnString As String = ""

            ' Three or more items means two or more changes after the lead-in. Exactly three gets
            ' "and" with no comma. More than three gets commas plus a final "and".
            If stringList.Count > 3 Then
                ' Appends a comma to items 1 through Count-2. This leaves out the lead-in at index
                ' 0 and the last item, which gets its "and" on the next line.
                For x As Integer = 1 To stringList.Count - 2
                    ' x stops at Count-2. For five items, only indices 1, 2 and 3 gain ", ", and
                    ' index 4 is left bare for the "and " prefix added next.
                    stringList(x) = stringList(x) & ", "
                Next
                ' The last change is prefixed with "and ", so it follows the comma and space
                ' appended to the item before it.
                stringList(stringList.Count - 1) = "and " & stringList(stringList.Count - 1)
            ElseIf stringList.Count = 3 Then
                ' Two changes only, so they are joined by "and" alone. For example, lead-in, "A",
                ' "B" ends as "A and B".
                stringList(2) = " and " & stringList(2)
            End If

            ' Puts a space between the lead-in's colon and the first change. This also covers a
            ' single change, where no other separator is added.
            If stringList.Count > 1 Then
                ' This runs after the separators above. With four items, index 1 ends as " A, ",
                ' holding both the leading space and the trailing comma on the same element.
                stringList(1) = " " & stringList(1)
            End If

            ' A list holding only the lead-in means nothing changed, so no text is built and the
            ' empty string from above is returned. Callers can test for String.Empty to mean "no
            ' differences".
            If stringList.Count > 1 Then
                ' Each item already carries its own spaces, commas and "and", so the items are
                ' joined with nothing between them. The lead-in is copied first, exactly as the
                ' caller wrote it.
                For Each line As String In stringList
                    ' &= builds a new string on each pass. The result grows by one item per pass,
                    ' in list order.
                    returnString &= line
                Next
                ' The full stop is added only when at least one change was listed.
                returnString &= "."
            End If

            ' The result is either "" or a sentence ending in ".", never a partial sentence.
            ' Compare hands this value straight back to its own caller.
            Return returnString

        End Function

        ''' <summary>
        ''' Describes how this instance differs from otherVersion. Each line reports this instance's
        ''' value as the new one, so otherVersion is the earlier state. Returns an empty string when
        ''' none of the compared fields differ. For example, with VersionId 12 where only BinderDays
        ''' (now 30) and Status (now True) differ, the result is "Changes made to the version (12):
        ''' Binder days has been changed to 30 and Status has been set to True."
        ''' </summary>
        Public Function Compare(ByVal otherVersion As CustomerVersion) As String
            ' A new list is made on each call, so Compare keeps no state between calls. Comparing
            ' the same two instances twice gives the same text.
            Dim stringList As New List(Of String)
            ' The lead-in always sits at index 0, and formatString relies on that position to
            ' leave it unpunctuated. Its id comes from this instance, not otherVersion.
            stringList.Add("Changes made to the version (" & VersionId & "):")

            ' Phrases appear in the order of these checks. Moving a check changes the wording of
            ' the output. A Nothing otherVersion throws a NullReferenceException here, before any
            ' text is built.
            If StartDate <> otherVersion.StartDate Then stringList.Add("Effective date has been changed to " & StartDate)
            ' The renewal effective date is checked between the effective date and the expiration
            ' date. If all four dates change, the phrases read effective, renewal effective,
            ' expiration, renewal expiration.
            If RenewalEffectiveDate <> otherVersion.RenewalEffectiveDate Then stringList.Add("Renewal effective date has been changed to " & RenewalEffectiveDate)
            If EndDate <> otherVersion.EndDate Then stringList.Add("Expiration date has been changed to " & EndDate)
            If RenewalExpirationDate <> otherVersion.RenewalExpirationDate Then stringList.Add("Renewal expiration date has been changed to " & RenewalExpirationDate)
            ' Boolean values are concatenated as "True" or "False".
            If Active <> otherVersion.Active Then stringList.Add("Version active status has been set to " & Active)
            If ExcludeFromNewBusiness <> otherVersion.ExcludeFromNewBusiness Then stringList.Add("Exclude From New Business has been set to " & ExcludeFromNewBusiness)
            If ExcludeFromRenewal <> otherVersion.ExcludeFromRenewal Then stringList.Add("Exclude From Renewal has been set to " & ExcludeFromRenewal)
            ' Visual Basic string comparison treats Nothing and "" as equal. A field that is
            ' Nothing on one side and empty on the other is therefore not reported. This matches
            ' the way the serialization hooks swap between the two.
            If UiControl <> otherVersion.UiControl Then stringList.Add("UI control has been changed to " & UiControl)
            ' String checks use Visual Basic's <> operator. Under the default Option Compare
            ' Binary this test is case-sensitive, so a change from "abc" to "ABC" is reported.
            If BusinessObject <> otherVersion.BusinessObject Then stringList.Add("Business object has been changed to " & BusinessObject)
            If DetailTypeLib <> otherVersion.DetailTypeLib Then stringList.Add("Detail type lib has been changed to " & DetailTypeLib)
            If CompanyDll <> otherVersion.CompanyDll Then stringList.Add("Company dll has been changed to " & CompanyDll)
            ' With BinderDays 30 here and 15 in otherVersion, only the new value 30 is printed.
            ' The old value never appears anywhere in the text, for this or for any other field.
            If BinderDays <> otherVersion.BinderDays Then stringList.Add("Binder days has been changed to " & BinderDays)
            If RenewalLeadDays <> otherVersion.RenewalLeadDays Then stringList.Add("Renewal lead days has been changed to " & RenewalLeadDays)
            If PrintingObject <> otherVersion.PrintingObject Then stringList.Add("Printing object has been changed to " & PrintingObject)
            If TerritoryTable <> otherVersion.TerritoryTable Then stringList.Add("Territory table has been changed to " & TerritoryTable)
            If IssueAutomaticRenewals <> otherVersion.IssueAutomaticRenewals Then stringList.Add("Issue automatic renewals has been set to " & IssueAutomaticRenewals)
            If CompanyUiDll <> otherVersion.CompanyUiDll Then stringList.Add("Company UI dll has been changed to " & CompanyUiDll)
            ' Ids are printed as bare numbers. The text shows which id changed but not what the
            ' old or new id refers to.
            If StaticConnectionTypeId <> otherVersion.StaticConnectionTypeId Then stringList.Add("Static Connection Type Id has been changed to " & StaticConnectionTypeId)
            If DataConnectionTypeId <> otherVersion.DataConnectionTypeId Then stringList.Add("Data Connection Type Id has been changed to " & DataConnectionTypeId)
            If CalculateProrataRoundToId <> otherVersion.CalculateProrataRoundToId Then stringList.Add("Calculate Prorata Round To Id has been changed to " & CalculateProrataRoundToId)
            If ShortRateOptionId <> otherVersion.ShortRateOptionId Then stringList.Add("Short Rate Option Id has been changed to " & ShortRateOptionId)
            ' Decimal and number values go through the & operator's string conversion, which uses
            ' the current culture. The decimal separator in this text can therefore differ between
            ' machines.
            If ShortRatePercentageToKeep <> otherVersion.ShortRatePercentageToKeep Then stringList.Add("Short Rate Percentage To Keep has been changed to " & ShortRatePercentageToKeep)
            If AutomaticRenewalOptionsId <> otherVersion.AutomaticRenewalOptionsId Then stringList.Add("Automatic Renewal Options Id has been changed to " & AutomaticRenewalOptionsId)
            ' The Status check sits after the short-rate and renewal option checks, far from the
            ' Active check. When both Booleans change, their phrases appear apart in the text.
            If Status <> otherVersion.Status Then stringList.Add("Status has been set to " & Status)
            If NonRenewalNoticeDays <> otherVersion.NonRenewalNoticeDays Then stringList.Add("Non-Renewal Notice Days has been changed to " & NonRenewalNoticeDays)
            If RenewalOfferGracePeriodDays <> otherVersion.RenewalOfferGracePeriodDays Then stringList.Add("Renewal Offer Grace Period Days has been changed to " & RenewalOfferGracePeriodDays)
            If RenewalOfferLeadDays <> otherVersion.RenewalOfferLeadDays Then stringList.Add("Renewal Offer Lead Days has been changed to " & RenewalOfferLeadDays)
            If RenewalOfferUpgradeDays <> otherVersion.RenewalOfferUpgradeDays Then stringList.Add("Renewal Offer Upgrade Days has been changed to " & RenewalOfferUpgradeDays)
            ' The three dll names are checked at different points: CompanyDll early, then
            ' CompanyUiDll, then CompanyBillingDll. Their phrases are therefore not grouped
            ' together in the output.
            If CompanyBillingDll <> otherVersion.CompanyBillingDll Then stringList.Add("Company Billing dll has been changed to " & CompanyBillingDll)
            If NonRenewDays <> otherVersion.NonRenewDays Then stringList.Add("Non-Renew Days has been changed to " & NonRenewDays)
            If CancelLeadDays <> otherVersion.CancelLeadDays Then stringList.Add("Cancel Lead Days has been changed to " & CancelLeadDays)
            ' Only the fields checked in this method can produce a line. For example, RateObject,
            ' DetailTypeLibGuid, StatsBureauId, StatsBusinessTypeId, AutoManCancelNoticeDays,
            ' PreprocessRenewalLeadDays, StatsLobCategoryId, StatPlanId, VehicleLookupDateTypeId
            ' and the id and number fields never appear, even when they differ.
            If StatsBureauNumber <> otherVersion.StatsBureauNumber Then stringList.Add("Stats Bureau Number has been changed to " & StatsBureauNumber)
            If AutomatedUnderwritingObject <> otherVersion.AutomatedUnderwritingObject Then stringList.Add("Automated Underwriting Object has been changed to " & AutomatedUnderwritingObject)
            ' From here the assembly-name and class-name pairs are checked in declaration order,
            ' assembly name first. When both halves of a pair change, they print as two
            ' consecutive phrases.
            If UiAssemblyName <> otherVersion.UiAssemblyName Then stringList.Add("UI Assembly Name has been changed to " & UiAssemblyName)
            If UiClassname <> otherVersion.UiClassname Then stringList.Add("UI Class name has been changed to " & UiClassname)
            If UiPremiumAuditAssemblyName <> otherVersion.UiPremiumAuditAssemblyName Then stringList.Add("Ui Premium Audit Assembly Name has been changed to " & UiPremiumAuditAssemblyName)
            If UiPremiumAuditClassname <> otherVersion.UiPremiumAuditClassname Then stringList.Add("UI Premium Audit Class name has been changed to " & UiPremiumAuditClassname)
            If CommonAssemblyName <> otherVersion.CommonAssemblyName Then stringList.Add("Common Assembly Name has been changed to " & CommonAssemblyName)
            If CommonClassName <> otherVersion.CommonClassName Then stringList.Add("Common Class Name has been changed to " & CommonClassName)
            If BusinessAssemblyName <> otherVersion.BusinessAssemblyName Then stringList.Add("Business Assembly Name has been changed to " & BusinessAssemblyName)
            If BusinessClassName <> otherVersion.BusinessClassName Then stringList.Add("Business Class Name has been changed to " & BusinessClassName)
            If CompanyAssemblyName <> otherVersion.CompanyAssemblyName Then stringList.Add("Company Assembly Name has been changed to " & CompanyAssemblyName)
            If CompanyClassName <> otherVersion.CompanyClassName Then stringList.Add("Company Class Name has been changed to " & CompanyClassName)
            If BillingAssemblyName <> otherVersion.BillingAssemblyName Then stringList.Add("Billing Assembly Name has been changed to " & BillingAssemblyName)
            If BillingClassName <> otherVersion.BillingClassName Then stringList.Add("Billing Class Name has been changed to " & BillingClassName)
            If PrintAssemblyName <> otherVersion.PrintAssemblyName Then stringList.Add("Print Assembly Name has been changed to " & PrintAssemblyName)
            If PrintClassName <> otherVersion.PrintClassName Then stringList.Add("Print Class Name has been changed to " & PrintClassName)
            If BillingFormsClassName <> otherVersion.BillingFormsClassName Then stringList.Add("Billing Forms Class Name has been changed to " & BillingFormsClassName)
            ' CreateDefault sits between the billing forms class name and the GeoCode pair, so its
            ' phrase falls among the name changes rather than with the other Booleans further
            ' down.
            If CreateDefault <> otherVersion.CreateDefault Then stringList.Add("Create Default has been set to " & CreateDefault)
            If GeoCodeAssemblyName <> otherVersion.GeoCodeAssemblyName Then stringList.Add("Geo Code Assembly Name has been changed to " & GeoCodeAssemblyName)
            If GeoCodeClassName <> otherVersion.GeoCodeClassName Then stringList.Add("Geo Code Class Name has been changed to " & GeoCodeClassName)
            If PackageVersion <> otherVersion.PackageVersion Then stringList.Add("Package Version has been set to " & PackageVersion)
            If IsUnderlyingPolicyVersion <> otherVersion.IsUnderlyingPolicyVersion Then stringList.Add("Is Underlying Policy Version has been set to " & IsUnderlyingPolicyVersion)
            If ShouldCoverageRatingVersionBeUsed <> otherVersion.ShouldCoverageRatingVersionBeUsed Then stringList.Add("Should Coverage Rating Version Be Used has been set to " & ShouldCoverageRatingVersionBeUsed)
            If ApplyTaxCode <> otherVersion.ApplyTaxCode Then stringList.Add("Apply Tax Code Be Used has been set to " & ApplyTaxCode)
            If PerformPPCLookup <> otherVersion.PerformPPCLookup Then stringList.Add("Perform PPC Lookup has been set to " & PerformPPCLookup)
            If ApplyTaxCodeToCheckedRiskOnly <> otherVersion.ApplyTaxCodeToCheckedRiskOnly Then stringList.Add("Apply Tax Code To Checked Risk Only has been set to " & ApplyTaxCodeToCheckedRiskOnly)
            If AllowImageDefaultingAfterPackagePartsChanged <> otherVersion.AllowImageDefaultingAfterPackagePartsChanged Then stringList.Add("Allow Image Defaulting After Package Parts Changed has been set to " & AllowImageDefaultingAfterPackagePartsChanged)
            If ArchiveRenewalUnderwriting <> otherVersion.ArchiveRenewalUnderwriting Then stringList.Add("Archive Renewal Underwriting has been set to " & ArchiveRenewalUnderwriting)
            If ProcessConvertedRenewal <> otherVersion.ProcessConvertedRenewal Then stringList.Add("Process Converted Renewal has been set to " & ProcessConvertedRenewal)
            If ShowSICLookup <> otherVersion.ShowSICLookup Then stringList.Add("Show SIC Lookup has been set to " & ShowSICLookup)
            If ShowNAICSLookup <> otherVersion.ShowNAICSLookup Then stringList.Add("Show NAICS Lookup has been set to " & ShowNAICSLookup)
            ' ProcessStats is compared, but StatPlanId, its neighbour in the field list, is not.
            If ProcessStats <> otherVersion.ProcessStats Then stringList.Add("Process Stats has been set to " & ProcessStats)
            ' RenewalObject is checked here, but RateObject, which shares the same String handling
            ' in all three hooks, is not.
            If RenewalObject <> otherVersion.RenewalObject Then stringList.Add("Renewal Object has been changed to " & RenewalObject)
            If OrderLocationInsight <> otherVersion.OrderLocationInsight Then stringList.Add("Order Location Insight has been set to " & OrderLocationInsight)
            If EnableAddressVerification <> otherVersion.EnableAddressVerification Then stringList.Add("Enable Address Verification has been set to " & EnableAddressVerification)
            ' This is the last check. If only this flag differs, the list holds the lead-in and
            ' one phrase, and formatString returns "Changes made to the version (n): Enable
            ' Address Verification Renewal has been set to True.", with n taken from this
            ' instance's VersionId.
            If EnableAddressVerificationRenewal <> otherVersion.EnableAddressVerificationRenewal Then stringList.Add("Enable Address Verification Renewal has been set to " & EnableAddressVerificationRenewal)

            ' stringList is not used after this call, so the in-place edits made by formatString
            ' have no further effect here.
            Return formatString(stringList)
        End Function

        ''' <summary>
        ''' Runs before the object is written. Blank or whitespace-only strings become Nothing so
        ''' that EmitDefaultValue:=False leaves them out of the output. The fields are set directly,
        ''' bypassing SetFieldValue.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Whitespace-only text such as "  " is dropped here. After OnSerializedMethod runs it
            ' comes back as String.Empty, so serializing also changes the sender's own value.
            If String.IsNullOrWhiteSpace(m_RateObject) Then m_RateObject = Nothing
            ' Each line tests and clears one field and reads no other, so the order of these lines
            ' does not change the outcome.
            If String.IsNullOrWhiteSpace(m_UiControl) Then m_UiControl = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessObject) Then m_BusinessObject = Nothing
            If String.IsNullOrWhiteSpace(m_DetailTypeLib) Then m_DetailTypeLib = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyDll) Then m_CompanyDll = Nothing
            If String.IsNullOrWhiteSpace(m_PrintingObject) Then m_PrintingObject = Nothing
            If String.IsNullOrWhiteSpace(m_TerritoryTable) Then m_TerritoryTable = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyUiDll) Then m_CompanyUiDll = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyBillingDll) Then m_CompanyBillingDll = Nothing
            ' A bureau number made only of spaces is treated as blank and dropped. Text with
            ' spaces around real characters is kept as it is, because nothing here trims it.
            If String.IsNullOrWhiteSpace(m_StatsBureauNumber) Then m_StatsBureauNumber = Nothing
            If String.IsNullOrWhiteSpace(m_AutomatedUnderwritingObject) Then m_AutomatedUnderwritingObject = Nothing
            If String.IsNullOrWhiteSpace(m_UiAssemblyName) Then m_UiAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_UiClassname) Then m_UiClassname = Nothing
            If String.IsNullOrWhiteSpace(m_UiPremiumAuditAssemblyName) Then m_UiPremiumAuditAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_UiPremiumAuditClassname) Then m_UiPremiumAuditClassname = Nothing
            If String.IsNullOrWhiteSpace(m_CommonAssemblyName) Then m_CommonAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_CommonClassName) Then m_CommonClassName = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessAssemblyName) Then m_BusinessAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_BusinessClassName) Then m_BusinessClassName = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyAssemblyName) Then m_CompanyAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_CompanyClassName) Then m_CompanyClassName = Nothing
            If String.IsNullOrWhiteSpace(m_BillingAssemblyName) Then m_BillingAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_BillingClassName) Then m_BillingClassName = Nothing
            If String.IsNullOrWhiteSpace(m_PrintAssemblyName) Then m_PrintAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_PrintClassName) Then m_PrintClassName = Nothing
            If String.IsNullOrWhiteSpace(m_BillingFormsClassName) Then m_BillingFormsClassName = Nothing
            If String.IsNullOrWhiteSpace(m_GeoCodeAssemblyName) Then m_GeoCodeAssemblyName = Nothing
            If String.IsNullOrWhiteSpace(m_GeoCodeClassName) Then m_GeoCodeClassName = Nothing
            ' RenewalObject ends this list, the list in OnSerializedMethod and the list in
            ' OnDeserializedMethod. With the three lists in the same order, a field missing from
            ' one of them stands out.
            If String.IsNullOrWhiteSpace(m_RenewalObject) Then m_RenewalObject = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the object is written. It puts String.Empty back into every string nulled
        ''' above, so the live object keeps non-Nothing strings. It must cover the same fields as
        ''' OnSerializingMethod, or a field left out would stay Nothing after serialization.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Fields that were already Nothing before serializing also end up as String.Empty
            ' here, not only the ones nulled by OnSerializingMethod.
            If m_RateObject Is Nothing Then m_RateObject = String.Empty
            ' If writing fails after OnSerializingMethod has run, this hook is not reached. The
            ' blank strings then stay Nothing on the live object.
            If m_UiControl Is Nothing Then m_UiControl = String.Empty
            If m_BusinessObject Is Nothing Then m_BusinessObject = String.Empty
            If m_DetailTypeLib Is Nothing Then m_DetailTypeLib = String.Empty
            If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
            If m_PrintingObject Is Nothing Then m_PrintingObject = String.Empty
            If m_TerritoryTable Is Nothing Then m_TerritoryTable = String.Empty
            If m_CompanyUiDll Is Nothing Then m_CompanyUiDll = String.Empty
            If m_CompanyBillingDll Is Nothing Then m_CompanyBillingDll = String.Empty
            If m_StatsBureauNumber Is Nothing Then m_StatsBureauNumber = String.Empty
            If m_AutomatedUnderwritingObject Is Nothing Then m_AutomatedUnderwritingObject = String.Empty
            If m_UiAssemblyName Is Nothing Then m_UiAssemblyName = String.Empty
            If m_UiClassname Is Nothing Then m_UiClassname = String.Empty
            If m_UiPremiumAuditAssemblyName Is Nothing Then m_UiPremiumAuditAssemblyName = String.Empty
            If m_UiPremiumAuditClassname Is Nothing Then m_UiPremiumAuditClassname = String.Empty
            If m_CommonAssemblyName Is Nothing Then m_CommonAssemblyName = String.Empty
            If m_CommonClassName Is Nothing Then m_CommonClassName = String.Empty
            If m_BusinessAssemblyName Is Nothing Then m_BusinessAssemblyName = String.Empty
            If m_BusinessClassName Is Nothing Then m_BusinessClassName = String.Empty
            If m_CompanyAssemblyName Is Nothing Then m_CompanyAssemblyName = String.Empty
            If m_CompanyClassName Is Nothing Then m_CompanyClassName = String.Empty
            If m_BillingAssemblyName Is Nothing Then m_BillingAssemblyName = String.Empty
            If m_BillingClassName Is Nothing Then m_BillingClassName = String.Empty
            If m_PrintAssemblyName Is Nothing Then m_PrintAssemblyName = String.Empty
            If m_PrintClassName Is Nothing Then m_PrintClassName = String.Empty
            If m_BillingFormsClassName Is Nothing Then m_BillingFormsClassName = String.Empty
            If m_GeoCodeAssemblyName Is Nothing Then m_GeoCodeAssemblyName = String.Empty
            If m_GeoCodeClassName Is Nothing Then m_GeoCodeClassName = String.Empty
            ' After this line, each of the 29 String fields on the sender is non-Nothing again.
            ' Integer, Boolean, Decimal, Guid and date fields were never changed by the
            ' serializing hook, so they need no restoring.
            If m_RenewalObject Is Nothing Then m_RenewalObject = String.Empty
        End Sub

        ''' <summary>
        ''' Strings left out of the payload arrive as Nothing. Setting them to String.Empty gives a
        ''' deserialized object the same non-Nothing strings as one that has just been serialized.
        ''' The field list must stay in step with the two hooks above.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Assigned directly, not through the property, so SetFieldValue is not called during
            ' deserialization.
            If m_RateObject Is Nothing Then m_RateObject = String.Empty
            ' A member present in the payload keeps its text, even text made only of whitespace.
            ' Only missing members, which arrive as Nothing, are replaced here.
            If m_UiControl Is Nothing Then m_UiControl = String.Empty
            If m_BusinessObject Is Nothing Then m_BusinessObject = String.Empty
            If m_DetailTypeLib Is Nothing Then m_DetailTypeLib = String.Empty
            If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
            If m_PrintingObject Is Nothing Then m_PrintingObject = String.Empty
            If m_TerritoryTable Is Nothing Then m_TerritoryTable = String.Empty
            If m_CompanyUiDll Is Nothing Then m_CompanyUiDll = String.Empty
            If m_CompanyBillingDll Is Nothing Then m_CompanyBillingDll = String.Empty
            If m_StatsBureauNumber Is Nothing Then m_StatsBureauNumber = String.Empty
            ' Non-String members missing from the payload stay at 0, False, Guid.Empty or their
            ' type default. That matches how EmitDefaultValue:=False left them out, so only the
            ' Strings need this pass.
            If m_AutomatedUnderwritingObject Is Nothing Then m_AutomatedUnderwritingObject = String.Empty
            If m_UiAssemblyName Is Nothing Then m_UiAssemblyName = String.Empty
            If m_UiClassname Is Nothing Then m_UiClassname = String.Empty
            If m_UiPremiumAuditAssemblyName Is Nothing Then m_UiPremiumAuditAssemblyName = String.Empty
            If m_UiPremiumAuditClassname Is Nothing Then m_UiPremiumAuditClassname = String.Empty
            If m_CommonAssemblyName Is Nothing Then m_CommonAssemblyName = String.Empty
            If m_CommonClassName Is Nothing Then m_CommonClassName = String.Empty
            If m_BusinessAssemblyName Is Nothing Then m_BusinessAssemblyName = String.Empty
            If m_BusinessClassName Is Nothing Then m_BusinessClassName = String.Empty
            If m_CompanyAssemblyName Is Nothing Then m_CompanyAssemblyName = String.Empty
            If m_CompanyClassName Is Nothing Then m_CompanyClassName = String.Empty
            If m_BillingAssemblyName Is Nothing Then m_BillingAssemblyName = String.Empty
            If m_BillingClassName Is Nothing Then m_BillingClassName = String.Empty
            If m_PrintAssemblyName Is Nothing Then m_PrintAssemblyName = String.Empty
            If m_PrintClassName Is Nothing Then m_PrintClassName = String.Empty
            If m_BillingFormsClassName Is Nothing Then m_BillingFormsClassName = String.Empty
            If m_GeoCodeAssemblyName Is Nothing Then m_GeoCodeAssemblyName = String.Empty
            If m_GeoCodeClassName Is Nothing Then m_GeoCodeClassName = String.Empty
            ' Trace: a sender whose UiControl is "  " omits it from the payload and holds "" after
            ' OnSerializedMethod. This hook gives the receiver "" as well, so a Compare between
            ' the two reports no UiControl change.
            If m_RenewalObject Is Nothing Then m_RenewalObject = String.Empty
        End Sub

    End Class

End Namespace
