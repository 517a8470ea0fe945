' Holds one version's configuration as a flat, serializable object made of identifiers, day
' counts, dates, flags, and assembly and class name strings. A populated instance is built from a
' DataRow, or from a DataRowView's underlying row, which is handed to the GenericSystemObject
' base. LoadObjectSpecificFromDataRow then copies each named column into a property, converting
' with CInt, Convert.ToDateTime, Convert.ToBoolean or ToString. Every stored value sits in a field
' tagged as a DataMember, so contract serialization moves the fields directly under their listed
' names, which are independent of the database column names. Apart from the loader and
' IsCommercialLine, which tests LobCategoryId against a fixed set of categories, the properties
' are plain get/set wrappers that apply no validation and do not tie one value to another.
Imports System.Data
Imports System.Runtime.Serialization
Imports Newtonsoft.Json


Namespace SystemData

    ''' <summary>
    ''' The contract namespace and each DataMember Name below make up the serialized shape of this
    ''' type. Renaming any of them means payloads written under the old names no longer match, and
    ''' the affected fields come back at their defaults or fail to read. Serializable additionally
    ''' lets field-based formatters include every field, whether or not it carries DataMember.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ShellVersion : Inherits GenericSystemObject

#Region "Data Members"

        ''' <summary>
        ''' Integer identity keys are filled from the version_id, company_id, state_id, lob_id and
        ''' address_id columns. Before loading they hold 0, so an instance built with the
        ''' parameterless constructor cannot be told apart from one whose row really held 0.
        ''' </summary>
        <DataMember(Name:="VersionId")> Private m_VersionId As Integer
        ''' <summary>
        ''' RateObject is serialized like the other fields but has no column assignment in
        ''' LoadObjectSpecificFromDataRow. Its value therefore only arrives through the property
        ''' setter or through deserialization.
        ''' </summary>
        <DataMember(Name:="RateObject")> Private m_RateObject As String
        <DataMember(Name:="CompanyId")> Private m_CompanyId As Integer
        <DataMember(Name:="StateId")> Private m_StateId As Integer
        <DataMember(Name:="State")> Private m_State As String
        <DataMember(Name:="StateName")> Private m_StateName As String
        <DataMember(Name:="ExcludeFromNewBusiness")> Private m_ExcludeFromNewBusiness As Boolean
        <DataMember(Name:="ExcludeFromRenewal")> Private m_ExcludeFromRenewal As Boolean
        <DataMember(Name:="LobId")> Private m_LobId As Integer
        <DataMember(Name:="LobName")> Private m_LobName As String
        <DataMember(Name:="AddressId")> Private m_AddressId As Integer
        ''' <summary>
        ''' The date fields are non-nullable DateTime values, so they cannot represent a missing
        ''' date. An unloaded instance holds DateTime.MinValue, and a DBNull in the row makes
        ''' Convert.ToDateTime throw during loading instead of leaving the default.
        ''' </summary>
        <DataMember(Name:="StartDate")> Private m_StartDate As DateTime
        <DataMember(Name:="RenewalEffectiveDate")> Private m_RenewalEffectiveDate As DateTime

        ''' <summary>
        ''' These text fields name components, objects or tables as plain strings. When loaded
        ''' through ToString, a DBNull column becomes an empty string, so after a successful load
        ''' they are empty rather than Nothing. On an instance that was never loaded they stay
        ''' Nothing.
        ''' </summary>
        <DataMember(Name:="UiControl")> Private m_UiControl As String
        <DataMember(Name:="BusinessObject")> Private m_BusinessObject As String
        <DataMember(Name:="DetailTypeLib")> Private m_DetailTypeLib As String
        <DataMember(Name:="CommercialName")> Private m_CommercialName As String
        <DataMember(Name:="CompanyDll")> Private m_CompanyDll As String
        <DataMember(Name:="CompanyStateLobId")> Private m_CompanyStateLobId As Integer
        <DataMember(Name:="BinderDays")> Private m_BinderDays As Integer
        <DataMember(Name:="RenewalLeadDays")> Private m_RenewalLeadDays As Integer
        <DataMember(Name:="EndDate")> Private m_EndDate As DateTime
        <DataMember(Name:="RenewalExpirationDate")> Private m_RenewalExpirationDate As DateTime
        <DataMember(Name:="PrintingObject")> Private m_PrintingObject As String
        <DataMember(Name:="TerritoryTable")> Private m_TerritoryTable As String
        <DataMember(Name:="IssueAutomaticRenewals")> Private m_IssueAutomaticRenewals As Boolean
        <DataMember(Name:="CompanyUiDll")> Private m_CompanyUiDll As String
        <DataMember(Name:="StaticConnectionTypeId")> Private m_StaticConnectionTypeId As Integer
        <DataMember(Name:="DataConnectionTypeId")> Private m_DataConnectionTypeId As Integer
        <DataMember(Name:="CalculateProrataRoundToId")> Private m_CalculateProrataRoundToId As Integer
        <DataMember(Name:="ShortRateOptionId")> Private m_ShortRateOptionId As Integer
        <DataMember(Name:="AutomaticRenewalOptionsId")> Private m_AutomaticRenewalOptionsId As Integer
        ''' <summary>
        ''' Status and Active are separate flags read from the status and active columns; nothing in
        ''' this class combines or compares them. The surrounding Days counts are taken from the row
        ''' as-is, so zero or negative values pass through unchanged.
        ''' </summary>
        <DataMember(Name:="Status")> Private m_Status As Boolean
        <DataMember(Name:="NonRenewalNoticeDays")> Private m_NonRenewalNoticeDays As Integer
        <DataMember(Name:="RenewalOfferGraceperiodDays")> Private m_RenewalOfferGraceperiodDays As Integer
        <DataMember(Name:="RenewalOfferLeadDays")> Private m_RenewalOfferLeadDays As Integer
        <DataMember(Name:="RenewalOfferUpgradeDays")> Private m_RenewalOfferUpgradeDays As Integer
        <DataMember(Name:="CompanyBillingDll")> Private m_CompanyBillingDll As String
        <DataMember(Name:="NonRenewDays")> Private m_NonRenewDays As Integer
        <DataMember(Name:="CancelLeadDays")> Private m_CancelLeadDays As Integer
        <DataMember(Name:="StatsBureauNumber")> Private m_StatsBureauNumber As String
        <DataMember(Name:="StatsBureauId")> Private m_StatsBureauId As Integer
        <DataMember(Name:="StatsBusinessTypeId")> Private m_StatsBusinessTypeId As Integer
        <DataMember(Name:="AutoManCancelNoticeDays")> Private m_AutoManCancelNoticeDays As Integer
        <DataMember(Name:="PreprocessRenewalLeadDays")> Private m_PreprocessRenewalLeadDays As Integer
        <DataMember(Name:="Active")> Private m_Active As Boolean
        <DataMember(Name:="AutomatedUnderwritingObject")> Private m_AutomatedUnderwritingObject As String


        ''' <summary>
        ''' LobCategoryId is the only input to IsCommercialLine. LobCategoryDescription is carried
        ''' alongside it but plays no part in that check.
        ''' </summary>
        <DataMember(Name:="LobCategoryId")> Private m_LobCategoryId As Integer
        <DataMember(Name:="LobCategoryDescription")> Private m_LobCategoryDescription As String

        ''' <summary>
        ''' Assembly name and class name pairs, each loaded from its own column. Nothing checks that
        ''' both halves of a pair are present, so one can be empty while the other is set.
        ''' </summary>
        <DataMember(Name:="UiAssemblyName")> Private m_UiAssemblyName As String
        <DataMember(Name:="UiClassname")> Private m_UiClassname As String
        <DataMember(Name:="UiPremiumAuditAssemblyName")> Private m_UiPremiumAuditAssemblyName As String
        <DataMember(Name:="UiPremiumAuditClassname")> Private m_UiPremiumAuditClassname As String
        <DataMember(Name:="CommonAssemblyName")> Private m_CommonAssemblyName As String
        <DataMember(Name:="CommonClassName")> Private m_CommonClassName As String
        <DataMember(Name:="BusinessAssemblyName")> Private m_BusinessAssemblyName As String
        <DataMember(Name:="BusinessClassName")> Private m_BusinessClassName As String
        <DataMember(Name:="CompanyAssemblyName")> Private m_CompanyAssemblyName As String
        <DataMember(Name:="CompanyClassName")> Private m_CompanyClassName As String
        <DataMember(Name:="BillingAssemblyName")> Private m_BillingAssemblyName As String
        <DataMember(Name:="BillingClassName")> Private m_BillingClassName As String
        <DataMember(Name:="PrintAssemblyName")> Private m_PrintAssemblyName As String
        <DataMember(Name:="PrintClassName")> Private m_PrintClassName As String
        <DataMember(Name:="BillingFormsClassName")> Private m_BillingFormsClassName As String

        <DataMember(Name:="CreateDefault")> Private m_CreateDefault As Boolean

        <DataMember(Name:="GeoCodeAssemblyName")> Private m_GeoCodeAssemblyName As String
        <DataMember(Name:="GeoCodeClassName")> Private m_GeoCodeClassName As String

        ''' <summary>
        ''' These flags are loaded with Convert.ToBoolean from same-named snake_case columns. An
        ''' instance that was never loaded reports False for all of them.
        ''' </summary>
        <DataMember(Name:="PackageVersion")> Private m_PackageVersion As Boolean
        <DataMember(Name:="IsUnderlyingPolicyVersion")> Private m_IsUnderlyingPolicyVersion As Boolean
        <DataMember(Name:="ShouldCoverageRatingVersionBeUsed")> Private m_ShouldCoverageRatingVersionBeUsed As Boolean
        ''' <summary>
        ''' These two fields are Protected rather than Private, so derived classes can write them
        ''' directly and bypass the ApplyTaxCode and PerformPPCLookup setters. The DataMember
        ''' attribute serializes them either way.
        ''' </summary>
        <DataMember(Name:="ApplyTaxCode")> Protected m_ApplyTaxCode As Boolean
        <DataMember(Name:="PerformPPCLookup")> Protected m_PerformPPCLookup As Boolean

        ''' <summary>
        ''' These four flags sit outside the earlier flag group only by declaration order. They are
        ''' loaded near the end of LoadObjectSpecificFromDataRow, so an earlier conversion failure
        ''' leaves them unset.
        ''' </summary>
        <DataMember(Name:="ApplyTaxCodeToCheckedRiskOnly")> Private m_ApplyTaxCodeToCheckedRiskOnly As Boolean
        <DataMember(Name:="AllowImageDefaultingAfterPackagePartsChanged")> Private m_AllowImageDefaultingAfterPackagePartsChanged As Boolean

        <DataMember(Name:="ArchiveRenewalUnderwriting")> Private m_ArchiveRenewalUnderwriting As Boolean
        <DataMember(Name:="ProcessConvertedRenewal")> Private m_ProcessConvertedRenewal As Boolean

        <DataMember(Name:="ShowSICLookup")> Private m_ShowSICLookup As Boolean
        <DataMember(Name:="ShowNAICSLookup")> Private m_ShowNAICSLookup As Boolean

#End Region

#Region "Constructors"

        ''' <summary>
        ''' Passes nothing to the base and assigns nothing, so every field keeps its type default:
        ''' 0, False, Nothing or DateTime.MinValue. Callers using this constructor must set each
        ''' property they need themselves.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Reads drv.Row as the argument to the base constructor, so the values come from the
        ''' underlying row, not from the view. A Nothing drv throws NullReferenceException before
        ''' the base constructor runs.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Hands the row to GenericSystemObject. The column-by-column copy for this type is in the
        ''' LoadObjectSpecificFromDataRow override below, which the base hierarchy declares as
        ''' overridable.
        ''' </summary>
        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region

#Region "Methods"
        ''' <summary>
        ''' Copies one row into every property except RateObject and the computed IsCommercialLine,
        ''' working in the written order with no error handling. A missing column raises
        ''' ArgumentException from the DataRow indexer, and a failed conversion also throws. Either
        ''' failure stops loading partway, leaving earlier properties assigned and later ones at
        ''' their previous values. Only the columns read through ToString tolerate DBNull.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' CInt accepts numeric and numeric-string values and rounds fractions to the nearest
            ' even integer, so 2.5 loads as 2 and 3.5 as 4. A DBNull value throws
            ' InvalidCastException, so every integer column here must be non-null.
            VersionId = CInt(dr("version_id"))
            CompanyId = CInt(dr("company_id"))
            StateId = CInt(dr("state_id"))
            ' ToString turns DBNull into an empty string, so State and the other text properties
            ' loaded this way are never Nothing after a successful load. The Me qualifier changes
            ' nothing about the assignment.
            Me.State = dr("state").ToString()
            StateName = dr("statename").ToString()
            LobId = CInt(dr("lob_id"))
            LobName = dr("lobname").ToString()
            AddressId = CInt(dr("address_id"))
            ' Convert.ToDateTime passes a DateTime value through unchanged. A string column is
            ' parsed in the current culture, so an ambiguous day/month text reads differently on
            ' machines with different culture settings.
            StartDate = Convert.ToDateTime(dr("start_date"))
            RenewalEffectiveDate = Convert.ToDateTime(dr("ren_eff_date"))

            UiControl = dr("ui_control").ToString()
            BusinessObject = dr("business_object").ToString()
            DetailTypeLib = dr("detail_typelib").ToString()
            ' The source column is commercial_name1 while the property is CommercialName. A rename
            ' on either side has to be mirrored in this line.
            CommercialName = dr("commercial_name1").ToString()
            CompanyDll = dr("company_dll").ToString()
            CompanyStateLobId = CInt(dr("companystatelob_id"))
            BinderDays = CInt(dr("binderdays"))
            RenewalLeadDays = CInt(dr("renewalleaddays"))
            EndDate = Convert.ToDateTime(dr("end_date"))
            RenewalExpirationDate = Convert.ToDateTime(dr("ren_exp_date"))
            PrintingObject = dr("printing_object").ToString()
            TerritoryTable = dr("territory_table").ToString()
            ' Convert.ToBoolean passes a Boolean column through and maps a numeric column to True
            ' for any nonzero value, so 0 loads False and both 1 and -1 load True. A string must
            ' read True or False, otherwise FormatException is thrown, and DBNull throws
            ' InvalidCastException.
            IssueAutomaticRenewals = Convert.ToBoolean(dr("issueautomaticrenewals"))
            CompanyUiDll = dr("companyui_dll").ToString()
            StaticConnectionTypeId = CInt(dr("static_connectiontype_id"))
            DataConnectionTypeId = CInt(dr("data_connectiontype_id"))
            CalculateProrataRoundToId = CInt(dr("calcprorata_roundto_id"))
            ShortRateOptionId = CInt(dr("shortrateoption_id"))
            AutomaticRenewalOptionsId = CInt(dr("automaticrenewaloptions_id"))
            Status = Convert.ToBoolean(dr("status"))
            NonRenewalNoticeDays = CInt(dr("nonrenewalnoticedays"))
            RenewalOfferGraceperiodDays = CInt(dr("renewaloffergraceperioddays"))
            RenewalOfferLeadDays = CInt(dr("renewalofferleaddays"))
            RenewalOfferUpgradeDays = CInt(dr("renewalofferupgradedays"))
            CompanyBillingDll = dr("companybilling_dll").ToString()
            NonRenewDays = CInt(dr("nonrenewdays"))
            CancelLeadDays = CInt(dr("cancelleaddays"))
            ' StatsBureauNumber is read as text while StatsBureauId beside it is an integer. If
            ' the number column holds text, leading zeros survive loading.
            StatsBureauNumber = dr("statsbureau_number").ToString()
            StatsBureauId = CInt(dr("statsbureau_id"))
            StatsBusinessTypeId = CInt(dr("statsbusinesstype_id"))
            AutoManCancelNoticeDays = CInt(dr("automancancelnoticedays"))
            PreprocessRenewalLeadDays = CInt(dr("preprocess_renewalleaddays"))
            Active = Convert.ToBoolean(dr("active"))
            AutomatedUnderwritingObject = dr("automatedunderwriting_object").ToString()

            ' Assigning LobCategoryId here changes what IsCommercialLine reports, because that
            ' property is recomputed on every read.
            LobCategoryId = CInt(dr("lobcategory_id"))
            LobCategoryDescription = dr("lobcategory_dscr").ToString()

            ' Each assembly and class pair comes from two separate columns. A DBNull in either
            ' column yields an empty string for that half only.
            UiAssemblyName = dr("ui_assemblyname").ToString()
            UiClassname = dr("ui_classname").ToString()
            UiPremiumAuditAssemblyName = dr("ui_premiumaudit_assemblyname").ToString()
            UiPremiumAuditClassname = dr("ui_premiumaudit_classname").ToString()
            CommonAssemblyName = dr("common_assemblyname").ToString()
            CommonClassName = dr("common_classname").ToString()
            BusinessAssemblyName = dr("business_assemblyname").ToString()
            BusinessClassName = dr("business_classname").ToString()
            CompanyAssemblyName = dr("company_assemblyname").ToString()
            CompanyClassName = dr("company_classname").ToString()
            BillingAssemblyName = dr("billing_assemblyname").ToString()
            BillingClassName = dr("billing_classname").ToString()
            PrintAssemblyName = dr("print_assemblyname").ToString()
            PrintClassName = dr("print_classname").ToString()
            BillingFormsClassName = dr("billing_forms_classname").ToString()
            ' CreateDefault goes through Convert.ToBoolean like the other flags. A DBNull here
            ' throws and aborts the remaining assignments, including the GeoCode and later flag
            ' columns.
            CreateDefault = Convert.ToBoolean(dr("create_default"))

            GeoCodeAssemblyName = dr("geocode_assemblyname").ToString()
            GeoCodeClassName = dr("geocode_classname").ToString()
            PackageVersion = Convert.ToBoolean(dr("package_version"))
            IsUnderlyingPolicyVersion = Convert.ToBoolean(dr("is_underlying_policy_version"))
            ' ExcludeFromNewBusiness and ExcludeFromRenewal are declared near the top of the
            ' fields but loaded late. Loading order only matters in that an earlier failure leaves
            ' them at their previous values.
            ExcludeFromNewBusiness = Convert.ToBoolean(dr("exclude_from_new_business"))
            ExcludeFromRenewal = Convert.ToBoolean(dr("exclude_from_renewal"))

            ' From here to the end, each flag maps to a snake_case column that has the same words
            ' as its property. Renaming a column requires changing only the string in its line.
            ShouldCoverageRatingVersionBeUsed = Convert.ToBoolean(dr("should_coverageratingversion_be_used"))
            ApplyTaxCode = Convert.ToBoolean(dr("apply_taxcode"))
            ApplyTaxCodeToCheckedRiskOnly = Convert.ToBoolean(dr("apply_taxcode_to_checked_risk_only"))
            PerformPPCLookup = Convert.ToBoolean(dr("perform_ppc_lookup"))
            AllowImageDefaultingAfterPackagePartsChanged = Convert.ToBoolean(dr("allow_image_defaulting_after_package_parts_changed"))
            ArchiveRenewalUnderwriting = Convert.ToBoolean(dr("archive_renewal_underwriting"))
            ProcessConvertedRenewal = Convert.ToBoolean(dr("process_converted_renewal"))
            ShowSICLookup = Convert.ToBoolean(dr("show_sic_lookup"))
            ShowNAICSLookup = Convert.ToBoolean(dr("show_naics_lookup"))

        End Sub

#End Region

#Region "Properties"

        ''' <summary>
        ''' This is a plain field wrapper, like the other read/write properties. The setter stores
        ''' any value without checks or change notification, and the getter returns the last stored,
        ''' loaded or deserialized value.
        ''' </summary>
        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_VersionId = Value
            End Set
        End Property

        ''' <summary>
        ''' Apart from deserialization, this setter is the only path that gives RateObject a value,
        ''' because the row loader never assigns it.
        ''' </summary>
        Public Property RateObject() As String
            Get
                Return Me.m_RateObject
            End Get
            Set(ByVal Value As String)
                Me.m_RateObject = Value
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyId = Value
            End Set
        End Property

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StateId = Value
            End Set
        End Property

        ''' <summary>
        ''' State is loaded from the state column and StateName from statename. The two are
        ''' independent strings that nothing keeps consistent.
        ''' </summary>
        Public Property State() As String
            Get
                Return Me.m_State
            End Get
            Set(ByVal Value As String)
                Me.m_State = Value
            End Set
        End Property

        Public Property StateName() As String
            Get
                Return Me.m_StateName
            End Get
            Set(ByVal Value As String)
                Me.m_StateName = Value
            End Set
        End Property

        Public Property ExcludeFromNewBusiness() As Boolean
            Get
                Return Me.m_ExcludeFromNewBusiness
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromNewBusiness = Value
            End Set
        End Property

        Public Property ExcludeFromRenewal() As Boolean
            Get
                Return Me.m_ExcludeFromRenewal
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ExcludeFromRenewal = Value
            End Set
        End Property

        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal Value As Integer)
                Me.m_LobId = Value
            End Set
        End Property

        Public Property LobName() As String
            Get
                Return Me.m_LobName
            End Get
            Set(ByVal Value As String)
                Me.m_LobName = Value
            End Set
        End Property

        Public Property AddressId() As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AddressId = Value
            End Set
        End Property

        ''' <summary>
        ''' StartDate is loaded from start_date. On an instance that was never loaded it returns
        ''' DateTime.MinValue, the default of a DateTime field.
        ''' </summary>
        Public Property StartDate() As DateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_StartDate = Value
            End Set
        End Property

        ''' <summary>
        ''' RenewalEffectiveDate is loaded from ren_eff_date. It is stored independently of
        ''' StartDate, and no relation between the two is checked.
        ''' </summary>
        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return Me.m_RenewalEffectiveDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_RenewalEffectiveDate = Value
            End Set
        End Property
        Public Property UiControl() As String
            Get
                Return Me.m_UiControl
            End Get
            Set(ByVal Value As String)
                Me.m_UiControl = Value
            End Set
        End Property

        Public Property BusinessObject() As String
            Get
                Return Me.m_BusinessObject
            End Get
            Set(ByVal Value As String)
                Me.m_BusinessObject = Value
            End Set
        End Property

        Public Property DetailTypeLib() As String
            Get
                Return Me.m_DetailTypeLib
            End Get
            Set(ByVal Value As String)
                Me.m_DetailTypeLib = Value
            End Set
        End Property

        Public Property CommercialName() As String
            Get
                Return Me.m_CommercialName
            End Get
            Set(ByVal Value As String)
                Me.m_CommercialName = Value
            End Set
        End Property

        Public Property CompanyDll() As String
            Get
                Return Me.m_CompanyDll
            End Get
            Set(ByVal Value As String)
                Me.m_CompanyDll = Value
            End Set
        End Property

        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CompanyStateLobId = Value
            End Set
        End Property

        ''' <summary>
        ''' BinderDays is read from binderdays. Like the other day counts, any integer is accepted,
        ''' including 0 and negative values.
        ''' </summary>
        Public Property BinderDays() As Integer
            Get
                Return Me.m_BinderDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_BinderDays = Value
            End Set
        End Property

        Public Property RenewalLeadDays() As Integer
            Get
                Return Me.m_RenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_RenewalLeadDays = Value
            End Set
        End Property

        ''' <summary>
        ''' EndDate is loaded from end_date. This class never compares it with StartDate, so a
        ''' setter call may place it before the start.
        ''' </summary>
        Public Property EndDate() As DateTime
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_EndDate = Value
            End Set
        End Property

        ''' <summary>
        ''' RenewalExpirationDate is loaded from ren_exp_date. It has no enforced ordering against
        ''' RenewalEffectiveDate.
        ''' </summary>
        Public Property RenewalExpirationDate() As DateTime
            Get
                Return Me.m_RenewalExpirationDate
            End Get
            Set(ByVal Value As DateTime)
                Me.m_RenewalExpirationDate = Value
            End Set
        End Property

        Public Property PrintingObject() As String
            Get
                Return Me.m_PrintingObject
            End Get
            Set(ByVal Value As String)
                Me.m_PrintingObject = Value
            End Set
        End Property

        Public Property TerritoryTable() As String
            Get
                Return Me.m_TerritoryTable
            End Get
            Set(ByVal Value As String)
                Me.m_TerritoryTable = Value
            End Set
        End Property

        Public Property IssueAutomaticRenewals() As Boolean
            Get
                Return Me.m_IssueAutomaticRenewals
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IssueAutomaticRenewals = Value
            End Set
        End Property

        Public Property CompanyUiDll() As String
            Get
                Return Me.m_CompanyUiDll
            End Get
            Set(ByVal Value As String)
                Me.m_CompanyUiDll = Value
            End Set
        End Property

        ''' <summary>
        ''' StaticConnectionTypeId and DataConnectionTypeId are plain integers from separate
        ''' columns. This class attaches no meaning to their values.
        ''' </summary>
        Public Property StaticConnectionTypeId() As Integer
            Get
                Return Me.m_StaticConnectionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StaticConnectionTypeId = Value
            End Set
        End Property

        Public Property DataConnectionTypeId() As Integer
            Get
                Return Me.m_DataConnectionTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_DataConnectionTypeId = Value
            End Set
        End Property

        Public Property CalculateProrataRoundToId() As Integer
            Get
                Return Me.m_CalculateProrataRoundToId
            End Get
            Set(ByVal Value As Integer)
                Me.m_CalculateProrataRoundToId = Value
            End Set
        End Property

        Public Property ShortRateOptionId() As Integer
            Get
                Return Me.m_ShortRateOptionId
            End Get
            Set(ByVal Value As Integer)
                Me.m_ShortRateOptionId = Value
            End Set
        End Property

        Public Property AutomaticRenewalOptionsId() As Integer
            Get
                Return Me.m_AutomaticRenewalOptionsId
            End Get
            Set(ByVal Value As Integer)
                Me.m_AutomaticRenewalOptionsId = Value
            End Set
        End Property

        ''' <summary>
        ''' Status is loaded from the status column with Convert.ToBoolean. A numeric 0 gives False,
        ''' and any other number gives True.
        ''' </summary>
        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Status = Value
            End Set
        End Property

        Public Property NonRenewalNoticeDays() As Integer
            Get
                Return Me.m_NonRenewalNoticeDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_NonRenewalNoticeDays = Value
            End Set
        End Property

        Public Property RenewalOfferGraceperiodDays() As Integer
            Get
                Return Me.m_RenewalOfferGraceperiodDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_RenewalOfferGraceperiodDays = Value
            End Set
        End Property

        Public Property RenewalOfferLeadDays() As Integer
            Get
                Return Me.m_RenewalOfferLeadDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_RenewalOfferLeadDays = Value
            End Set
        End Property

        Public Property RenewalOfferUpgradeDays() As Integer
            Get
                Return Me.m_RenewalOfferUpgradeDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_RenewalOfferUpgradeDays = Value
            End Set
        End Property

        Public Property CompanyBillingDll() As String
            Get
                Return Me.m_CompanyBillingDll
            End Get
            Set(ByVal Value As String)
                Me.m_CompanyBillingDll = Value
            End Set
        End Property

        Public Property NonRenewDays() As Integer
            Get
                Return Me.m_NonRenewDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_NonRenewDays = Value
            End Set
        End Property

        Public Property CancelLeadDays() As Integer
            Get
                Return Me.m_CancelLeadDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_CancelLeadDays = Value
            End Set
        End Property

        Public Property StatsBureauNumber() As String
            Get
                Return Me.m_StatsBureauNumber
            End Get
            Set(ByVal Value As String)
                Me.m_StatsBureauNumber = Value
            End Set
        End Property

        Public Property StatsBureauId() As Integer
            Get
                Return Me.m_StatsBureauId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StatsBureauId = Value
            End Set
        End Property
        Public Property StatsBusinessTypeId() As Integer
            Get
                Return Me.m_StatsBusinessTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.m_StatsBusinessTypeId = Value
            End Set
        End Property

        Public Property AutoManCancelNoticeDays() As Integer
            Get
                Return Me.m_AutoManCancelNoticeDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_AutoManCancelNoticeDays = Value
            End Set
        End Property
        Public Property PreprocessRenewalLeadDays() As Integer
            Get
                Return Me.m_PreprocessRenewalLeadDays
            End Get
            Set(ByVal Value As Integer)
                Me.m_PreprocessRenewalLeadDays = Value
            End Set
        End Property
        ''' <summary>
        ''' Active is loaded from the active column. It is stored separately from Status, and
        ''' neither property reads the other.
        ''' </summary>
        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Active = Value
            End Set
        End Property

        Public Property AutomatedUnderwritingObject() As String
            Get
                Return Me.m_AutomatedUnderwritingObject
            End Get
            Set(ByVal Value As String)
                Me.m_AutomatedUnderwritingObject = Value
            End Set
        End Property

        ''' <summary>
        ''' IsCommercialLine reads this property on each call. Setting it, whether by hand or
        ''' through loading, immediately changes that result.
        ''' </summary>
        Public Property LobCategoryId() As Integer
            Get
                Return Me.m_LobCategoryId
            End Get
            Set(ByVal Value As Integer)
                Me.m_LobCategoryId = Value
            End Set
        End Property

        Public Property LobCategoryDescription() As String
            Get
                Return Me.m_LobCategoryDescription
            End Get
            Set(ByVal Value As String)
                Me.m_LobCategoryDescription = Value
            End Set
        End Property

        Public Property UiAssemblyName() As String
            Get
                Return Me.m_UiAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_UiAssemblyName = Value
            End Set
        End Property

        Public Property UiClassname() As String
            Get
                Return Me.m_UiClassname
            End Get
            Set(ByVal Value As String)
                Me.m_UiClassname = Value
            End Set
        End Property

        Public Property UiPremiumAuditAssemblyName() As String
            Get
                Return Me.m_UiPremiumAuditAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_UiPremiumAuditAssemblyName = Value
            End Set
        End Property

        Public Property UiPremiumAuditClassname() As String
            Get
                Return Me.m_UiPremiumAuditClassname
            End Get
            Set(ByVal Value As String)
                Me.m_UiPremiumAuditClassname = Value
            End Set
        End Property

        Public Property CommonAssemblyName() As String
            Get
                Return Me.m_CommonAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_CommonAssemblyName = Value
            End Set
        End Property

        Public Property CommonClassName() As String
            Get
                Return Me.m_CommonClassName
            End Get
            Set(ByVal Value As String)
                Me.m_CommonClassName = Value
            End Set
        End Property

        Public Property BusinessAssemblyName() As String
            Get
                Return Me.m_BusinessAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_BusinessAssemblyName = Value
            End Set
        End Property

        Public Property BusinessClassName() As String
            Get
                Return Me.m_BusinessClassName
            End Get
            Set(ByVal Value As String)
                Me.m_BusinessClassName = Value
            End Set
        End Property

        Public Property CompanyAssemblyName() As String
            Get
                Return Me.m_CompanyAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_CompanyAssemblyName = Value
            End Set
        End Property

        Public Property CompanyClassName() As String
            Get
                Return Me.m_CompanyClassName
            End Get
            Set(ByVal Value As String)
                Me.m_CompanyClassName = Value
            End Set
        End Property

        Public Property BillingAssemblyName() As String
            Get
                Return Me.m_BillingAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_BillingAssemblyName = Value
            End Set
        End Property

        Public Property BillingClassName() As String
            Get
                Return Me.m_BillingClassName
            End Get
            Set(ByVal Value As String)
                Me.m_BillingClassName = Value
            End Set
        End Property

        Public Property PrintAssemblyName() As String
            Get
                Return Me.m_PrintAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_PrintAssemblyName = Value
            End Set
        End Property

        Public Property PrintClassName() As String
            Get
                Return Me.m_PrintClassName
            End Get
            Set(ByVal Value As String)
                Me.m_PrintClassName = Value
            End Set
        End Property

        Public Property BillingFormsClassName() As String
            Get
                Return Me.m_BillingFormsClassName
            End Get
            Set(ByVal Value As String)
                Me.m_BillingFormsClassName = Value
            End Set
        End Property

        Public Property CreateDefault() As Boolean
            Get
                Return Me.m_CreateDefault
            End Get
            Set(ByVal Value As Boolean)
                Me.m_CreateDefault = Value
            End Set
        End Property
        Public Property GeoCodeAssemblyName() As String
            Get
                Return Me.m_GeoCodeAssemblyName
            End Get
            Set(ByVal Value As String)
                Me.m_GeoCodeAssemblyName = Value
            End Set
        End Property

        Public Property GeoCodeClassName() As String
            Get
                Return Me.m_GeoCodeClassName
            End Get
            Set(ByVal Value As String)
                Me.m_GeoCodeClassName = Value
            End Set
        End Property

        Public Property PackageVersion() As Boolean
            Get
                Return Me.m_PackageVersion
            End Get
            Set(ByVal Value As Boolean)
                Me.m_PackageVersion = Value
            End Set
        End Property
        Public Property IsUnderlyingPolicyVersion() As Boolean
            Get
                Return Me.m_IsUnderlyingPolicyVersion
            End Get
            Set(ByVal Value As Boolean)
                Me.m_IsUnderlyingPolicyVersion = Value
            End Set
        End Property
        Public Property ShouldCoverageRatingVersionBeUsed() As Boolean
            Get
                Return Me.m_ShouldCoverageRatingVersionBeUsed
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ShouldCoverageRatingVersionBeUsed = Value
            End Set
        End Property
        ''' <summary>
        ''' This property reads and writes the protected m_ApplyTaxCode. Derived classes may change
        ''' the field without passing through this setter.
        ''' </summary>
        Public Property ApplyTaxCode() As Boolean
            Get
                Return Me.m_ApplyTaxCode
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ApplyTaxCode = Value
            End Set
        End Property
        ''' <summary>
        ''' This property reads and writes the protected m_PerformPPCLookup, which derived classes
        ''' can also assign directly.
        ''' </summary>
        Public Property PerformPPCLookup() As Boolean
            Get
                Return Me.m_PerformPPCLookup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_PerformPPCLookup = Value
            End Set
        End Property
        ''' <summary>
        ''' IsCommercialLine is recomputed on every read from LobCategoryId. It has no backing
        ''' DataMember field, so it is never stored or serialized.
        ''' </summary>
        Public ReadOnly Property IsCommercialLine() As Boolean
            Get
                ' Categories 8 through 15 and 22 through 27 return True. Any other value, such as
                ' 0 on an unloaded instance or 16 through 21, falls out of the Select without
                ' reaching a Return, and the getter then yields the Boolean default False.
                ' Treating another category as commercial means adding its number to the Case
                ' list.
                Select Case Me.LobCategoryId
                    Case 8, 9, 10, 11, 12, 13, 14, 15, 22, 23, 24, 25, 26, 27
                        Return True
                End Select
            End Get
        End Property
        ''' <summary>
        ''' ApplyTaxCodeToCheckedRiskOnly is loaded from apply_taxcode_to_checked_risk_only. It is
        ''' stored independently of ApplyTaxCode, and this class does not combine the two.
        ''' </summary>
        Public Property ApplyTaxCodeToCheckedRiskOnly() As Boolean
            Get
                Return Me.m_ApplyTaxCodeToCheckedRiskOnly
            End Get
            Set(ByVal value As Boolean)
                Me.m_ApplyTaxCodeToCheckedRiskOnly = value
            End Set
        End Property
        ''' <summary>
        ''' AllowImageDefaultingAfterPackagePartsChanged is loaded from
        ''' allow_image_defaulting_after_package_parts_changed. Nothing here relates it to
        ''' PackageVersion.
        ''' </summary>
        Public Property AllowImageDefaultingAfterPackagePartsChanged() As Boolean
            Get
                Return Me.m_AllowImageDefaultingAfterPackagePartsChanged
            End Get
            Set(ByVal value As Boolean)
                Me.m_AllowImageDefaultingAfterPackagePartsChanged = value
            End Set
        End Property
        ''' <summary>
        ''' ArchiveRenewalUnderwriting is loaded from archive_renewal_underwriting. It is a plain
        ''' flag with no side effects when set.
        ''' </summary>
        Public Property ArchiveRenewalUnderwriting() As Boolean
            Get
                Return Me.m_ArchiveRenewalUnderwriting
            End Get
            Set(ByVal value As Boolean)
                Me.m_ArchiveRenewalUnderwriting = value
            End Set
        End Property
        ''' <summary>
        ''' ProcessConvertedRenewal is loaded from process_converted_renewal. It is a plain flag
        ''' with no side effects when set.
        ''' </summary>
        Public Property ProcessConvertedRenewal() As Boolean
            Get
                Return Me.m_ProcessConvertedRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.m_ProcessConvertedRenewal = value
            End Set
        End Property

        ''' <summary>
        ''' ShowSICLookup is loaded from show_sic_lookup. It is independent of ShowNAICSLookup, so
        ''' both, one or neither may be True.
        ''' </summary>
        Public Property ShowSICLookup() As Boolean
            Get
                Return Me.m_ShowSICLookup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ShowSICLookup = Value
            End Set
        End Property
        ''' <summary>
        ''' ShowNAICSLookup is loaded from show_naics_lookup, the last column the loader reads. Any
        ''' earlier failure in loading leaves it at its previous value.
        ''' </summary>
        Public Property ShowNAICSLookup() As Boolean
            Get
                Return Me.m_ShowNAICSLookup
            End Get
            Set(ByVal Value As Boolean)
                Me.m_ShowNAICSLookup = Value
            End Set
        End Property
#End Region

    End Class

End Namespace
