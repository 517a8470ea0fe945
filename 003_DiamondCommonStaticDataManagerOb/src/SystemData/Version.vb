' Turns one database row describing a version record into a serializable object made of plain
' properties. A DataRow, or the Row behind a DataRowView, is passed to the base type's
' constructor. The LoadObjectSpecificFromDataRow override then copies each named column into a
' backing field with a fixed conversion: CInt for ids and day counts, Convert.ToDateTime for
' dates, Convert.ToBoolean for flags and ToString for text. The backing fields carry DataMember
' attributes, so the data contract serializer carries the state across. IsCommercialLine is worked
' out on demand from LobCategoryId and is never stored. Every other property is a direct read and
' write of its field, with no rules linking one property to another.
Imports Diamond.Common.Objects

Namespace SystemData
    ''' <summary>
    ''' Both attributes take effect. Serializable lets field-walking formatters copy every instance
    ''' field. DataContract limits the data contract serializer to the fields marked DataMember,
    ''' under the namespace given here. Changing that namespace string changes the contract name
    ''' that both ends match on, so payloads written under the old name would no longer bind to this
    ''' type.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class Version : Inherits GenericSystemObject

#Region "Constructors"

        ''' <summary>
        ''' Leaves every field at its type default: 0 for the integers, False for the flags,
        ''' DateTime.MinValue for the dates and Nothing for the strings. As a result,
        ''' IsCommercialLine returns False until LobCategoryId is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Unwraps the view to its underlying row, so both row constructors reach the same base
        ''' constructor. A Nothing view raises NullReferenceException when Row is read, before the
        ''' base type runs at all.
        ''' </summary>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv.Row)
        End Sub

        ''' <summary>
        ''' Hands the row to the base constructor unchanged. Filling the fields declared in this
        ''' class is the job of the LoadObjectSpecificFromDataRow override below, which overrides a
        ''' member declared higher in the hierarchy.
        ''' </summary>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Reads every mapped column by name and assigns the matching property, in a fixed order
        ''' and with no checks in between. Each assignment is its own statement, so the first
        ''' failing column stops the method: properties assigned earlier keep their loaded values
        ''' and later ones stay at their defaults. A column missing from the row's table raises
        ''' ArgumentException from the DataRow indexer. A DBNull value in any column read through
        ''' CInt, Convert.ToDateTime or Convert.ToBoolean raises InvalidCastException. The row must
        ''' therefore supply every one of these columns, with non-null values wherever a non-text
        ''' conversion is used.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)

            'Populate the object using information from the datarow
            Me.VersionId = CInt(dr("version_id"))
            ' CInt rounds a fractional number to the nearest integer and sends a tie to the even
            ' side: a numeric column holding 2.5 gives 2 and 3.5 gives 4. A string column holding
            ' "42" is parsed to 42. A value beyond the Integer range raises OverflowException.
            Me.CompanyId = CInt(dr("company_id"))
            Me.StateId = CInt(dr("state_id"))
            ' ToString does not fail on a column that is present: a DBNull value becomes an empty
            ' string. So a text property set by this method is never Nothing, unlike the same
            ' property on an object built with the parameterless constructor.
            Me.State = dr("state").ToString()
            Me.StateName = dr("statename").ToString()
            Me.LobId = CInt(dr("lob_id"))
            Me.LobName = dr("lobname").ToString()
            Me.AddressId = CInt(dr("address_id"))
            ' Convert.ToDateTime returns a stored DateTime value as it is. A string column is
            ' parsed using the current culture, so the same text could give different dates, or
            ' fail, on machines with different regional settings.
            Me.StartDate = Convert.ToDateTime(dr("start_date"))
            Me.RenewalEffectiveDate = Convert.ToDateTime(dr("ren_eff_date"))
            Me.UiControl = dr("ui_control").ToString()
            Me.BusinessObject = dr("business_object").ToString()
            Me.DetailTypeLib = dr("detail_typelib").ToString()
            ' The property and column names differ here: the column read is commercial_name1. A
            ' search for a column named after the property will not find this mapping.
            Me.CommercialName = dr("commercial_name1").ToString()
            Me.CompanyDll = dr("company_dll").ToString()
            Me.CompanyStateLobId = CInt(dr("companystatelob_id"))
            ' Day counts are copied as plain integers with no range check. A zero or negative
            ' count in the row is kept as it is and passed on to whatever reads the property.
            Me.BinderDays = CInt(dr("binderdays"))
            Me.RenewalLeadDays = CInt(dr("renewalleaddays"))
            Me.EndDate = Convert.ToDateTime(dr("end_date"))
            Me.RenewalExpirationDate = Convert.ToDateTime(dr("ren_exp_date"))
            Me.PrintingObject = dr("printing_object").ToString()
            Me.TerritoryTable = dr("territory_table").ToString()
            ' Convert.ToBoolean accepts a Boolean, a number (zero gives False, any other value
            ' True) or the strings True and False in any letter case. Other text, including "1" or
            ' "Y" stored as a string, raises FormatException.
            Me.IssueAutomaticRenewals = Convert.ToBoolean(dr("issueautomaticrenewals"))
            Me.CompanyUiDll = dr("companyui_dll").ToString()
            Me.StaticConnectionTypeId = CInt(dr("static_connectiontype_id"))
            Me.DataConnectionTypeId = CInt(dr("data_connectiontype_id"))
            Me.CalculateProrataRoundToId = CInt(dr("calcprorata_roundto_id"))
            Me.ShortRateOptionId = CInt(dr("shortrateoption_id"))
            Me.AutomaticRenewalOptionsId = CInt(dr("automaticrenewaloptions_id"))
            ' Status and Active come from separate columns. Nothing in this class combines or
            ' compares them, so a caller must choose which one it tests.
            Me.Status = Convert.ToBoolean(dr("status"))
            Me.NonRenewalNoticeDays = CInt(dr("nonrenewalnoticedays"))
            Me.RenewalOfferGraceperiodDays = CInt(dr("renewaloffergraceperioddays"))
            Me.RenewalOfferLeadDays = CInt(dr("renewalofferleaddays"))
            Me.RenewalOfferUpgradeDays = CInt(dr("renewalofferupgradedays"))
            Me.CompanyBillingDll = dr("companybilling_dll").ToString()
            Me.NonRenewDays = CInt(dr("nonrenewdays"))
            Me.CancelLeadDays = CInt(dr("cancelleaddays"))
            ' The number is kept as text, so any leading zeros or non-digit characters in the
            ' column survive. The id on the next line, by contrast, goes through CInt.
            Me.StatsBureauNumber = dr("statsbureau_number").ToString()
            Me.StatsBureauId = CInt(dr("statsbureau_id"))
            Me.StatsBusinessTypeId = CInt(dr("statsbusinesstype_id"))
            ' Add code for AutoManCancelNoticeDays
            Me.AutoManCancelNoticeDays = CInt(dr("automancancelnoticedays"))
            Me.PreprocessRenewalLeadDays = CInt(dr("preprocess_renewalleaddays"))
            Me.Active = Convert.ToBoolean(dr("active"))
            Me.AutomatedUnderwritingObject = dr("automatedunderwriting_object").ToString()
            ' LobCategoryId is the only field IsCommercialLine reads, so this assignment decides
            ' that property's answer for the loaded object.
            Me.LobCategoryId = CInt(dr("lobcategory_id"))
            Me.LobCategoryDescription = dr("lobcategory_dscr").ToString()
            ' Each assembly-name column and its class-name column are read as independent text
            ' values. Nothing here requires both halves of a pair to be filled, so code that uses
            ' them must cope with an empty string in either half.
            Me.UiAssemblyName = dr("ui_assemblyname").ToString
            Me.UiClassname = dr("ui_classname").ToString
            Me.UiPremiumAuditAssemblyName = dr("ui_premiumaudit_assemblyname").ToString
            Me.UiPremiumAuditClassname = dr("ui_premiumaudit_classname").ToString
            Me.CommonAssemblyName = dr("common_assemblyname").ToString
            Me.CommonClassName = dr("common_classname").ToString
            Me.BusinessAssemblyName = dr("business_assemblyname").ToString
            Me.BusinessClassName = dr("business_classname").ToString
            Me.CompanyAssemblyName = dr("company_assemblyname").ToString
            Me.CompanyClassName = dr("company_classname").ToString
            Me.BillingAssemblyName = dr("billing_assemblyname").ToString
            Me.BillingClassName = dr("billing_classname").ToString
            Me.PrintAssemblyName = dr("print_assemblyname").ToString
            Me.PrintClassName = dr("print_classname").ToString
            ' Unlike the pairs around it, this class name is read with no matching assembly-name
            ' column.
            Me.BillingFormsClassName = dr("billing_forms_classname").ToString()
            Me.CreateDefault = Convert.ToBoolean(dr("create_default"))
            Me.GeoCodeAssemblyName = dr("geocode_assemblyname").ToString
            Me.GeoCodeClassName = dr("geocode_classname").ToString
            Me.PackageVersion = Convert.ToBoolean(dr("package_version"))
            ' The flags from here up to the time zone columns follow the same Convert.ToBoolean
            ' rules. Each of these columns must hold a Boolean-convertible value in every row this
            ' class loads.
            Me.IsUnderlyingPolicyVersion = Convert.ToBoolean(dr("is_underlying_policy_version"))
            Me.ExcludeFromNewBusiness = Convert.ToBoolean(dr("exclude_from_new_business"))
            Me.ExcludeFromRenewal = Convert.ToBoolean(dr("exclude_from_renewal"))
            Me.ShouldCoverageRatingVersionBeUsed = Convert.ToBoolean(dr("should_coverageratingversion_be_used"))
            Me.ApplyTaxCode = Convert.ToBoolean(dr("apply_taxcode"))
            Me.ApplyTaxCodeToCheckedRiskOnly = Convert.ToBoolean(dr("apply_taxcode_to_checked_risk_only"))
            Me.PerformPPCLookup = Convert.ToBoolean(dr("perform_ppc_lookup"))
            Me.AllowImageDefaultingAfterPackagePartsChanged = Convert.ToBoolean(dr("allow_image_defaulting_after_package_parts_changed"))
            Me.ArchiveRenewalUnderwriting = Convert.ToBoolean(dr("archive_renewal_underwriting"))
            Me.ProcessConvertedRenewal = Convert.ToBoolean(dr("process_converted_renewal"))
            Me.ShowSICLookup = Convert.ToBoolean(dr("show_sic_lookup"))
            Me.ShowNAICSLookup = Convert.ToBoolean(dr("show_naics_lookup"))
            Me.OrderEagleEyeRTSS = Convert.ToBoolean(dr("order_eagleeye_rtss"))
            Me.OrderLocationInsight = Convert.ToBoolean(dr("order_location_insight"))
            Me.EnableAddressVerification = Convert.ToBoolean(dr("enable_address_verification"))
            Me.EnableAddressVerificationRenewal = Convert.ToBoolean(dr("enable_address_verification_renewal"))
            Me.EnableSambaSafetyMVR = Convert.ToBoolean(dr("enable_sambasafety_mvr"))
            Me.OrderTigerCQ = Convert.ToBoolean(dr("order_tiger_cq"))
            ' The last three columns hold time zone data. The id goes through CInt, while
            ' abbreviation and dscr are read as text. Those two have generic names, unlike the
            ' prefixed names used elsewhere, so the row must expose them under exactly these
            ' names.
            Me.TimeZoneId = CInt(dr("timezone_id"))
            Me.TimeZoneAbbrev = dr("abbreviation").ToString()
            Me.TimeZoneDscr = dr("dscr").ToString()

        End Sub


#End Region

#Region "Properties"

        ''' <summary>
        ''' Each backing field in this region carries a DataMember attribute whose Name equals its
        ''' public property's name. The data contract serializer reads and writes the private field
        ''' directly, without going through the setter and without running any constructor. Logic
        ''' added to a setter or constructor later would therefore not run for a deserialized
        ''' object.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="VersionId")> _
        Private m_VersionId As Integer

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(ByVal value As Integer)
                Me.m_VersionId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RateObject")> _
        Private m_RateObject As String

        Public Property RateObject() As String
            Get
                Return Me.m_RateObject
            End Get
            Set(ByVal value As String)
                Me.m_RateObject = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyId")> _
        Private m_CompanyId As Integer

        Public Property CompanyId() As Integer
            Get
                Return Me.m_CompanyId
            End Get
            Set(ByVal value As Integer)
                Me.m_CompanyId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StateId")> _
        Private m_StateId As Integer

        Public Property StateId() As Integer
            Get
                Return Me.m_StateId
            End Get
            Set(ByVal value As Integer)
                Me.m_StateId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="State")> _
        Private m_State As String

        Public Property State As String
            Get
                Return Me.m_State
            End Get
            Set(value As String)
                Me.m_State = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StateName")> _
        Private m_StateName As String

        Public Property StateName As String
            Get
                Return Me.m_StateName
            End Get
            Set(ByVal value As String)
                Me.m_StateName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ExcludeFromNewBusiness")> _
        Private m_ExcludeFromNewBusiness As Boolean

        Public Property ExcludeFromNewBusiness As Boolean
            Get
                Return Me.m_ExcludeFromNewBusiness
            End Get
            Set(ByVal value As Boolean)
                Me.m_ExcludeFromNewBusiness = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ExcludeFromRenewal")> _
        Private m_ExcludeFromRenewal As Boolean

        Public Property ExcludeFromRenewal As Boolean
            Get
                Return Me.m_ExcludeFromRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.m_ExcludeFromRenewal = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LobId")> _
        Private m_LobId As Integer

        Public Property LobId() As Integer
            Get
                Return Me.m_LobId
            End Get
            Set(ByVal value As Integer)
                Me.m_LobId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LobName")> _
        Private m_LobName As String

        Public Property LobName As String
            Get
                Return Me.m_LobName
            End Get
            Set(ByVal value As String)
                Me.m_LobName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AddressId")> _
        Private m_AddressId As Integer

        Public Property AddressId() As Integer
            Get
                Return Me.m_AddressId
            End Get
            Set(ByVal value As Integer)
                Me.m_AddressId = value
            End Set
        End Property

        ''' <summary>
        ''' DateTime is a value type, so a date that was never loaded reads as DateTime.MinValue
        ''' rather than Nothing. Code looking for a missing date has to compare against that value.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="StartDate")> _
        Private m_StartDate As DateTime

        Public Property StartDate() As DateTime
            Get
                Return Me.m_StartDate
            End Get
            Set(ByVal value As DateTime)
                Me.m_StartDate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalEffectiveDate")> _
        Private m_RenewalEffectiveDate As DateTime

        Public Property RenewalEffectiveDate() As DateTime
            Get
                Return Me.m_RenewalEffectiveDate
            End Get
            Set(ByVal value As DateTime)
                Me.m_RenewalEffectiveDate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UiControl")> _
        Private m_UiControl As String

        Public Property UiControl() As String
            Get
                Return Me.m_UiControl
            End Get
            Set(ByVal value As String)
                Me.m_UiControl = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BusinessObject")> _
        Private m_BusinessObject As String

        Public Property BusinessObject() As String
            Get
                Return Me.m_BusinessObject
            End Get
            Set(ByVal value As String)
                Me.m_BusinessObject = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="DetailTypeLib")> _
        Private m_DetailTypeLib As String

        Public Property DetailTypeLib() As String
            Get
                Return Me.m_DetailTypeLib
            End Get
            Set(ByVal value As String)
                Me.m_DetailTypeLib = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CommercialName")> _
        Private m_CommercialName As String

        Public Property CommercialName() As String
            Get
                Return Me.m_CommercialName
            End Get
            Set(ByVal value As String)
                Me.m_CommercialName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyDll")> _
        Private m_CompanyDll As String

        Public Property CompanyDll() As String
            Get
                Return Me.m_CompanyDll
            End Get
            Set(ByVal value As String)
                Me.m_CompanyDll = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyStateLobId")> _
        Private m_CompanyStateLobId As Integer

        Public Property CompanyStateLobId() As Integer
            Get
                Return Me.m_CompanyStateLobId
            End Get
            Set(ByVal value As Integer)
                Me.m_CompanyStateLobId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BinderDays")> _
        Private m_BinderDays As Integer

        Public Property BinderDays() As Integer
            Get
                Return Me.m_BinderDays
            End Get
            Set(ByVal value As Integer)
                Me.m_BinderDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalLeadDays")> _
        Private m_RenewalLeadDays As Integer

        Public Property RenewalLeadDays() As Integer
            Get
                Return Me.m_RenewalLeadDays
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalLeadDays = value
            End Set
        End Property

        ''' <summary>
        ''' No rule in this class relates EndDate to StartDate. An end earlier than the start is
        ''' accepted exactly as loaded.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EndDate")> _
        Private m_EndDate As DateTime

        Public Property EndDate() As DateTime
            Get
                Return Me.m_EndDate
            End Get
            Set(ByVal value As DateTime)
                Me.m_EndDate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalExpirationDate")> _
        Private m_RenewalExpirationDate As DateTime

        ''' <summary>
        ''' RenewalExpirationDate and RenewalEffectiveDate come from separate columns and are stored
        ''' separately, with no ordering enforced between them.
        ''' </summary>
        Public Property RenewalExpirationDate() As DateTime
            Get
                Return Me.m_RenewalExpirationDate
            End Get
            Set(ByVal value As DateTime)
                Me.m_RenewalExpirationDate = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PrintingObject")> _
        Private m_PrintingObject As String

        Public Property PrintingObject() As String
            Get
                Return Me.m_PrintingObject
            End Get
            Set(ByVal value As String)
                Me.m_PrintingObject = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="TerritoryTable")> _
        Private m_TerritoryTable As String

        Public Property TerritoryTable() As String
            Get
                Return Me.m_TerritoryTable
            End Get
            Set(ByVal value As String)
                Me.m_TerritoryTable = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="IssueAutomaticRenewals")> _
        Private m_IssueAutomaticRenewals As Boolean

        Public Property IssueAutomaticRenewals() As Boolean
            Get
                Return Me.m_IssueAutomaticRenewals
            End Get
            Set(ByVal value As Boolean)
                Me.m_IssueAutomaticRenewals = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyUiDll")> _
        Private m_CompanyUiDll As String

        Public Property CompanyUiDll() As String
            Get
                Return Me.m_CompanyUiDll
            End Get
            Set(ByVal value As String)
                Me.m_CompanyUiDll = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StaticConnectionTypeId")> _
        Private m_StaticConnectionTypeId As Integer

        Public Property StaticConnectionTypeId() As Integer
            Get
                Return Me.m_StaticConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_StaticConnectionTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="DataConnectionTypeId")> _
        Private m_DataConnectionTypeId As Integer

        Public Property DataConnectionTypeId() As Integer
            Get
                Return Me.m_DataConnectionTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_DataConnectionTypeId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CalculateProrataRoundToId")> _
        Private m_CalculateProrataRoundToId As Integer

        Public Property CalculateProrataRoundToId() As Integer
            Get
                Return Me.m_CalculateProrataRoundToId
            End Get
            Set(ByVal value As Integer)
                Me.m_CalculateProrataRoundToId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ShortRateOptionId")> _
        Private m_ShortRateOptionId As Integer

        Public Property ShortRateOptionId() As Integer
            Get
                Return Me.m_ShortRateOptionId
            End Get
            Set(ByVal value As Integer)
                Me.m_ShortRateOptionId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AutomaticRenewalOptionsId")> _
        Private m_AutomaticRenewalOptionsId As Integer

        Public Property AutomaticRenewalOptionsId() As Integer
            Get
                Return Me.m_AutomaticRenewalOptionsId
            End Get
            Set(ByVal value As Integer)
                Me.m_AutomaticRenewalOptionsId = value
            End Set
        End Property

        ''' <summary>
        ''' A Boolean read from the status column; it defaults to False on an object that has not
        ''' been loaded.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Status")> _
        Private m_Status As Boolean

        Public Property Status() As Boolean
            Get
                Return Me.m_Status
            End Get
            Set(ByVal value As Boolean)
                Me.m_Status = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="NonRenewalNoticeDays")> _
        Private m_NonRenewalNoticeDays As Integer

        Public Property NonRenewalNoticeDays() As Integer
            Get
                Return Me.m_NonRenewalNoticeDays
            End Get
            Set(ByVal value As Integer)
                Me.m_NonRenewalNoticeDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalOfferGraceperiodDays")> _
        Private m_RenewalOfferGraceperiodDays As Integer

        Public Property RenewalOfferGraceperiodDays() As Integer
            Get
                Return Me.m_RenewalOfferGraceperiodDays
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalOfferGraceperiodDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalOfferLeadDays")> _
        Private m_RenewalOfferLeadDays As Integer

        Public Property RenewalOfferLeadDays() As Integer
            Get
                Return Me.m_RenewalOfferLeadDays
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalOfferLeadDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="RenewalOfferUpgradeDays")> _
        Private m_RenewalOfferUpgradeDays As Integer

        Public Property RenewalOfferUpgradeDays() As Integer
            Get
                Return Me.m_RenewalOfferUpgradeDays
            End Get
            Set(ByVal value As Integer)
                Me.m_RenewalOfferUpgradeDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyBillingDll")> _
        Private m_CompanyBillingDll As String

        Public Property CompanyBillingDll() As String
            Get
                Return Me.m_CompanyBillingDll
            End Get
            Set(ByVal value As String)
                Me.m_CompanyBillingDll = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="NonRenewDays")> _
        Private m_NonRenewDays As Integer

        Public Property NonRenewDays() As Integer
            Get
                Return Me.m_NonRenewDays
            End Get
            Set(ByVal value As Integer)
                Me.m_NonRenewDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CancelLeadDays")> _
        Private m_CancelLeadDays As Integer

        Public Property CancelLeadDays() As Integer
            Get
                Return Me.m_CancelLeadDays
            End Get
            Set(ByVal value As Integer)
                Me.m_CancelLeadDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StatsBureauNumber")> _
        Private m_StatsBureauNumber As String

        Public Property StatsBureauNumber() As String
            Get
                Return Me.m_StatsBureauNumber
            End Get
            Set(ByVal value As String)
                Me.m_StatsBureauNumber = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StatsBureauId")> _
        Private m_StatsBureauId As Integer

        Public Property StatsBureauId() As Integer
            Get
                Return Me.m_StatsBureauId
            End Get
            Set(ByVal value As Integer)
                Me.m_StatsBureauId = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="StatsBusinessTypeId")> _
        Private m_StatsBusinessTypeId As Integer

        Public Property StatsBusinessTypeId() As Integer
            Get
                Return Me.m_StatsBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_StatsBusinessTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded from automancancelnoticedays through CInt, so like the other day counts it must
        ''' be non-null in the row.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="AutoManCancelNoticeDays")> _
        Private m_AutoManCancelNoticeDays As Integer

        Public Property AutoManCancelNoticeDays() As Integer
            Get
                Return Me.m_AutoManCancelNoticeDays
            End Get
            Set(ByVal value As Integer)
                Me.m_AutoManCancelNoticeDays = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PreprocessRenewalLeadDays")> _
        Private m_PreprocessRenewalLeadDays As Integer

        Public Property PreprocessRenewalLeadDays() As Integer
            Get
                Return Me.m_PreprocessRenewalLeadDays
            End Get
            Set(ByVal value As Integer)
                Me.m_PreprocessRenewalLeadDays = value
            End Set

        End Property

        <System.Runtime.Serialization.DataMember(Name:="Active")> _
        Private m_Active As Boolean

        Public Property Active() As Boolean
            Get
                Return Me.m_Active
            End Get
            Set(ByVal value As Boolean)
                Me.m_Active = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AutomatedUnderwritingObject")> _
        Private m_AutomatedUnderwritingObject As String

        Public Property AutomatedUnderwritingObject() As String
            Get
                Return Me.m_AutomatedUnderwritingObject
            End Get
            Set(ByVal value As String)
                Me.m_AutomatedUnderwritingObject = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="LobCategoryId")> _
        Private m_LobCategoryId As Integer

        Public Property LobCategoryId() As Integer
            Get
                Return Me.m_LobCategoryId
            End Get
            Set(ByVal value As Integer)
                Me.m_LobCategoryId = value
            End Set
        End Property

        ''' <summary>
        ''' Loaded from the lobcategory_dscr column as text. It is kept beside LobCategoryId, but
        ''' nothing checks that the two describe the same category.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="LobCategoryDescription")> _
        Private m_LobCategoryDescription As String

        Public Property LobCategoryDescription() As String
            Get
                Return Me.m_LobCategoryDescription
            End Get
            Set(ByVal value As String)
                Me.m_LobCategoryDescription = value
            End Set
        End Property

        ''' <summary>
        ''' This begins the run of assembly and class name strings. Each one defaults to Nothing
        ''' before a load and is at worst an empty string after one, so readers must handle both
        ''' cases.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="UiAssemblyName")> _
        Private m_UiAssemblyName As String

        Public Property UiAssemblyName() As String
            Get
                Return Me.m_UiAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_UiAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UiClassname")> _
        Private m_UiClassname As String

        Public Property UiClassname() As String
            Get
                Return Me.m_UiClassname
            End Get
            Set(ByVal value As String)
                Me.m_UiClassname = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UiPremiumAuditAssemblyName")> _
        Private m_UiPremiumAuditAssemblyName As String

        Public Property UiPremiumAuditAssemblyName() As String
            Get
                Return Me.m_UiPremiumAuditAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_UiPremiumAuditAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="UiPremiumAuditClassname")> _
        Private m_UiPremiumAuditClassname As String

        Public Property UiPremiumAuditClassname() As String
            Get
                Return Me.m_UiPremiumAuditClassname
            End Get
            Set(ByVal value As String)
                Me.m_UiPremiumAuditClassname = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CommonAssemblyName")> _
        Private m_CommonAssemblyName As String

        Public Property CommonAssemblyName() As String
            Get
                Return Me.m_CommonAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_CommonAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CommonClassName")> _
        Private m_CommonClassName As String

        Public Property CommonClassName() As String
            Get
                Return Me.m_CommonClassName
            End Get
            Set(ByVal value As String)
                Me.m_CommonClassName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BusinessAssemblyName")> _
        Private m_BusinessAssemblyName As String

        Public Property BusinessAssemblyName() As String
            Get
                Return Me.m_BusinessAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_BusinessAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BusinessClassName")> _
        Private m_BusinessClassName As String

        Public Property BusinessClassName() As String
            Get
                Return Me.m_BusinessClassName
            End Get
            Set(ByVal value As String)
                Me.m_BusinessClassName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyAssemblyName")> _
        Private m_CompanyAssemblyName As String

        Public Property CompanyAssemblyName() As String
            Get
                Return Me.m_CompanyAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_CompanyAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="CompanyClassName")> _
        Private m_CompanyClassName As String

        Public Property CompanyClassName() As String
            Get
                Return Me.m_CompanyClassName
            End Get
            Set(ByVal value As String)
                Me.m_CompanyClassName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BillingAssemblyName")> _
        Private m_BillingAssemblyName As String

        Public Property BillingAssemblyName() As String
            Get
                Return Me.m_BillingAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_BillingAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BillingClassName")> _
        Private m_BillingClassName As String

        Public Property BillingClassName() As String
            Get
                Return Me.m_BillingClassName
            End Get
            Set(ByVal value As String)
                Me.m_BillingClassName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PrintAssemblyName")> _
        Private m_PrintAssemblyName As String

        Public Property PrintAssemblyName() As String
            Get
                Return Me.m_PrintAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_PrintAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PrintClassName")> _
        Private m_PrintClassName As String

        Public Property PrintClassName() As String
            Get
                Return Me.m_PrintClassName
            End Get
            Set(ByVal value As String)
                Me.m_PrintClassName = value
            End Set
        End Property

        ''' <summary>
        ''' The only class-name field in this group without a companion assembly-name field.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BillingFormsClassName")> _
        Private m_BillingFormsClassName As String

        Public Property BillingFormsClassName() As String
            Get
                Return Me.m_BillingFormsClassName
            End Get
            Set(ByVal value As String)
                Me.m_BillingFormsClassName = value
            End Set
        End Property

        ''' <summary>
        ''' This flag and the flags declared after it all default to False until a row is loaded.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="CreateDefault")> _
        Private m_CreateDefault As Boolean

        Public Property CreateDefault() As Boolean
            Get
                Return Me.m_CreateDefault
            End Get
            Set(ByVal value As Boolean)
                Me.m_CreateDefault = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="GeoCodeAssemblyName")> _
        Private m_GeoCodeAssemblyName As String

        Public Property GeoCodeAssemblyName() As String
            Get
                Return Me.m_GeoCodeAssemblyName
            End Get
            Set(ByVal value As String)
                Me.m_GeoCodeAssemblyName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="GeoCodeClassName")> _
        Private m_GeoCodeClassName As String

        Public Property GeoCodeClassName() As String
            Get
                Return Me.m_GeoCodeClassName
            End Get
            Set(ByVal value As String)
                Me.m_GeoCodeClassName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="PackageVersion")> _
        Private m_PackageVersion As Boolean

        Public Property PackageVersion() As Boolean
            Get
                Return Me.m_PackageVersion
            End Get
            Set(ByVal value As Boolean)
                Me.m_PackageVersion = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="IsUnderlyingPolicyVersion")> _
        Private m_IsUnderlyingPolicyVersion As Boolean

        Public Property IsUnderlyingPolicyVersion() As Boolean
            Get
                Return Me.m_IsUnderlyingPolicyVersion
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsUnderlyingPolicyVersion = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ShouldCoverageRatingVersionBeUsed")>
        Private m_ShouldCoverageRatingVersionBeUsed As Boolean

        Public Property ShouldCoverageRatingVersionBeUsed() As Boolean
            Get
                Return Me.m_ShouldCoverageRatingVersionBeUsed
            End Get
            Set(ByVal value As Boolean)
                Me.m_ShouldCoverageRatingVersionBeUsed = value
            End Set
        End Property

        ''' <summary>
        ''' Declared Protected, unlike its neighbours. A derived class can assign the field directly
        ''' without passing through the property setter, and DataMember still serializes it under
        ''' the same name.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ApplyTaxCode")>
        Protected m_ApplyTaxCode As Boolean
        Public Property ApplyTaxCode() As Boolean
            Get
                Return Me.m_ApplyTaxCode
            End Get
            Set(ByVal value As Boolean)
                Me.m_ApplyTaxCode = value
            End Set
        End Property

        ''' <summary>
        ''' Also Protected, so derived types can write it directly. It is serialized under
        ''' PerformPPCLookup like the private fields.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="PerformPPCLookup")>
        Protected m_PerformPPCLookup As Boolean
        Public Property PerformPPCLookup() As Boolean
            Get
                Return Me.m_PerformPPCLookup
            End Get
            Set(ByVal value As Boolean)
                Me.m_PerformPPCLookup = value
            End Set
        End Property

        ''' <summary>
        ''' Worked out on each read by matching LobCategoryId against a fixed list of sixteen
        ''' category ids. It has no backing field and no DataMember attribute, so it is not part of
        ''' the serialized data; any reader of this class computes it from its own LobCategoryId.
        ''' For example, an object loaded with lobcategory_id 27 returns True, and one loaded with 7
        ''' returns False. The order of the Cases has no effect because each one returns True.
        ''' </summary>
        Public ReadOnly Property IsCommercialLine As Boolean
            Get
                ' A matching id returns at once. Adding a category to the list means adding one
                ' more Case that returns True.
                Select Case Me.LobCategoryId
                    Case 15
                        Return True
                    Case 27
                        Return True
                    Case 25
                        Return True
                    Case 9
                        Return True
                    Case 29
                        Return True
                    Case 12
                        Return True
                    Case 14
                        Return True
                    Case 22
                        Return True
                    Case 13
                        Return True
                    Case 23
                        Return True
                    Case 26
                        Return True
                    Case 24
                        Return True
                    Case 32
                        Return True
                    Case 8
                        Return True
                    Case 10
                        Return True
                    Case 11
                        Return True
                End Select
                ' Reached for every id not listed, including negative values and the default 0 of
                ' an object built with the parameterless constructor.
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Loaded independently of ApplyTaxCode. The class does not tie the two, so this flag can
        ''' be True while ApplyTaxCode is False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ApplyTaxCodeToCheckedRiskOnly")>
        Private m_ApplyTaxCodeToCheckedRiskOnly As Boolean
        Public Property ApplyTaxCodeToCheckedRiskOnly() As Boolean
            Get
                Return Me.m_ApplyTaxCodeToCheckedRiskOnly
            End Get
            Set(ByVal value As Boolean)
                Me.m_ApplyTaxCodeToCheckedRiskOnly = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="AllowImageDefaultingAfterPackagePartsChanged")>
        Private m_AllowImageDefaultingAfterPackagePartsChanged As Boolean
        Public Property AllowImageDefaultingAfterPackagePartsChanged() As Boolean
            Get
                Return Me.m_AllowImageDefaultingAfterPackagePartsChanged
            End Get
            Set(ByVal value As Boolean)
                Me.m_AllowImageDefaultingAfterPackagePartsChanged = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ArchiveRenewalUnderwriting")>
        Private m_ArchiveRenewalUnderwriting As Boolean
        Public Property ArchiveRenewalUnderwriting() As Boolean
            Get
                Return Me.m_ArchiveRenewalUnderwriting
            End Get
            Set(ByVal value As Boolean)
                Me.m_ArchiveRenewalUnderwriting = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ProcessConvertedRenewal")>
        Private m_ProcessConvertedRenewal As Boolean
        Public Property ProcessConvertedRenewal() As Boolean
            Get
                Return Me.m_ProcessConvertedRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.m_ProcessConvertedRenewal = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ShowSICLookup")>
        Private m_ShowSICLookup As Boolean
        Public Property ShowSICLookup() As Boolean
            Get
                Return Me.m_ShowSICLookup
            End Get
            Set(ByVal value As Boolean)
                Me.m_ShowSICLookup = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ShowNAICSLookup")>
        Private m_ShowNAICSLookup As Boolean
        Public Property ShowNAICSLookup() As Boolean
            Get
                Return Me.m_ShowNAICSLookup
            End Get
            Set(ByVal value As Boolean)
                Me.m_ShowNAICSLookup = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="OrderEagleEyeRTSS")>
        Private m_OrderEagleEyeRTSS As Boolean
        Public Property OrderEagleEyeRTSS() As Boolean
            Get
                Return Me.m_OrderEagleEyeRTSS
            End Get
            Set(ByVal value As Boolean)
                Me.m_OrderEagleEyeRTSS = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="OrderLocationInsight")>
        Private m_OrderLocationInsight As Boolean
        Public Property OrderLocationInsight() As Boolean
            Get
                Return Me.m_OrderLocationInsight
            End Get
            Set(ByVal value As Boolean)
                Me.m_OrderLocationInsight = value
            End Set
        End Property

        ''' <summary>
        ''' EnableAddressVerification and EnableAddressVerificationRenewal come from separate
        ''' columns. Setting one has no effect on the other.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="EnableAddressVerification")>
        Private m_EnableAddressVerification As Boolean
        Public Property EnableAddressVerification() As Boolean
            Get
                Return Me.m_EnableAddressVerification
            End Get
            Set(ByVal value As Boolean)
                Me.m_EnableAddressVerification = value
            End Set
        End Property

        ' New column on table
        <System.Runtime.Serialization.DataMember(Name:="EnableAddressVerificationRenewal")>
        Private m_EnableAddressVerificationRenewal As Boolean
        Public Property EnableAddressVerificationRenewal() As Boolean
            Get
                Return Me.m_EnableAddressVerificationRenewal
            End Get
            Set(ByVal value As Boolean)
                Me.m_EnableAddressVerificationRenewal = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="EnableSambaSafetyMVR")>
        Private m_EnableSambaSafetyMVR As Boolean
        Public Property EnableSambaSafetyMVR() As Boolean
            Get
                Return Me.m_EnableSambaSafetyMVR
            End Get
            Set(ByVal value As Boolean)
                Me.m_EnableSambaSafetyMVR = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="OrderTigerCQ")>
        Private m_OrderTigerCQ As Boolean
        Public Property OrderTigerCQ() As Boolean
            Get
                Return Me.m_OrderTigerCQ
            End Get
            Set(ByVal value As Boolean)
                Me.m_OrderTigerCQ = value
            End Set
        End Property

        ''' <summary>
        ''' The three time zone fields are filled together at the end of the load. Nothing here
        ''' checks that the abbreviation and description belong to this id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TimeZoneId")>
        Private m_TimeZoneId As Integer
        Public Property TimeZoneId() As Integer
            Get
                Return Me.m_TimeZoneId
            End Get
            Set(ByVal value As Integer)
                Me.m_TimeZoneId = value
            End Set
        End Property

        ''' <summary>
        ''' No DataMember in this class sets an Order. The data contract serializer writes base
        ''' class members first, then these members sorted by their Name values. Moving a
        ''' declaration changes nothing in the payload, while changing a Name string does.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TimeZoneDscr")>
        Private m_TimeZoneDscr As String
        Public Property TimeZoneDscr() As String
            Get
                Return Me.m_TimeZoneDscr
            End Get
            Set(ByVal value As String)
                Me.m_TimeZoneDscr = value
            End Set
        End Property

        ''' <summary>
        ''' Filled from the abbreviation column before TimeZoneDscr is filled, although it is
        ''' declared after it. Neither the load nor the serializer depends on that declaration
        ''' order.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TimeZoneAbbrev")>
        Private m_TimeZoneAbbrev As String
        Public Property TimeZoneAbbrev() As String
            Get
                Return Me.m_TimeZoneAbbrev
            End Get
            Set(ByVal value As String)
                Me.m_TimeZoneAbbrev = value
            End Set
        End Property

#End Region

    End Class
End Namespace
