' Defines three data-contract objects that carry coverage code reference data. Each one is filled
' from an ADO.NET DataRow by overriding LoadObjectSpecificFromDataRow from its base class.
' CoverageCode holds a full row of coverage code settings and exposes its key through
' IKeyField.Id. CoverageCodeCoverageTypeLink pairs a coverage code id with a coverage type id, and
' CoverageCodeVersionUserType adds a coverage code version id to the members its UserTypeLinkBase
' base loads. Every property is a plain get/set over a private field, and serialization goes
' through those fields by their DataMember names, so the column-to-property mapping in each load
' method and the contract names on the fields must both stay in step with the data source and with
' serialized consumers.
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.Interfaces

Namespace VersionData

    ''' <summary>
    ''' Only members marked DataMember take part in data-contract serialization, and here those are
    ''' the private fields plus MedicareCoverageTypeId. Deserialized values therefore go straight
    ''' into the fields without passing through the property setters. The contract namespace is part
    ''' of the serialized identity and is shared by the other classes in this file, so changing it
    ''' breaks exchange with data that is already serialized.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CoverageCode
        Inherits GenericVersionObject
        Implements IKeyField

#Region " Data Members "

        ''' <summary>
        ''' Holds CoverageCodeId, the coverage code key (IKeyField.Id).
        ''' </summary>
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer
        ''' <summary>
        ''' The Name on each DataMember, not the field or property name, is what appears in
        ''' serialized data. Renaming a field does no harm, but changing a Name breaks
        ''' round-tripping with existing payloads.
        ''' </summary>
        <DataMember(Name:="BaseCoverageCodeId")> Private m_BaseCoverageCodeId As Integer
        ''' <summary>
        ''' Loaded with ToString, so a DBNull coveragecode column becomes an empty string rather
        ''' than Nothing.
        ''' </summary>
        <DataMember(Name:="CoverageCode")> Private m_CoverageCode As String
        <DataMember(Name:="CoverageType")> Private m_CoverageType As String
        <DataMember(Name:="CoverageCodeVersionId")> Private m_CoverageCodeVersionId As Integer
        <DataMember(Name:="CovOrder")> Private m_CovOrder As Integer
        <DataMember(Name:="ManualLimit")> Private m_ManualLimit As Boolean
        <DataMember(Name:="AslId")> Private m_AslId As Integer
        <DataMember(Name:="MajorPerilId")> Private m_MajorPerilId As Integer
        <DataMember(Name:="TypeBureauId")> Private m_TypeBureauId As Integer
        <DataMember(Name:="FullyEarned")> Private m_FullyEarned As Boolean
        <DataMember(Name:="CoverageExposureId")> Private m_CoverageExposureId As Integer
        <DataMember(Name:="CoverageExposureDescription")> Private m_CoverageExposureDescription As String
        <DataMember(Name:="CoverageCodeVersionGroupingId")> Private m_CoverageCodeVersionGroupingId As Integer
        <DataMember(Name:="Caption")> Private m_Caption As String
        ''' <summary>
        ''' The contract name Tool_Tip_Text differs from the field's spelling and must be kept as
        ''' written so serialized data still matches.
        ''' </summary>
        <DataMember(Name:="Tool_Tip_Text")> Private m_tooltiptext As String
        <DataMember(Name:="CoverageCodeDataTypeId")> Private m_CoverageCodeDataTypeId As Integer
        <DataMember(Name:="ApplyToWrittenPremium")> Private m_ApplyToWrittenPremium As Boolean
        <DataMember(Name:="ScheduledItemsCategoryId")> Private m_ScheduledItemsCategoryId As Integer
        <DataMember(Name:="ExcludeFromListView")> Private m_ExcludeFromListView As Boolean
        <DataMember(Name:="IsoBureauCode")> Private m_IsoBureauCode As String
        <DataMember(Name:="AaisBureauCode")> Private m_AaisBureauCode As String
        <DataMember(Name:="NaiiBureauCode")> Private m_NaiiBureauCode As String
        <DataMember(Name:="NissBureauCode")> Private m_NissBureauCode As String
        <DataMember(Name:="UploadDescription")> Private m_UploadDescription As String
        <DataMember(Name:="SameLimitAcrossRisks")> Private m_SameLimitAcrossRisks As Boolean
        <DataMember(Name:="AllowMultiples")> Private m_AllowMultiples As Boolean
        <DataMember(Name:="DefaultCoverageLimitId")> Private m_DefaultCoverageLimitId As Integer
        <DataMember(Name:="DefaultCheckbox")> Private m_DefaultCheckbox As Boolean
        ''' <summary>
        ''' DateTime is a value type, so a CoverageCode built with New() and never loaded holds
        ''' DateTime.MinValue here, as it does in m_EffectiveDate and m_ExpirationDdate.
        ''' </summary>
        <DataMember(Name:="DefaultManualDate")> Private m_DefaultManualDate As DateTime
        <DataMember(Name:="DefaultManualLimitAmount")> Private m_DefaultManualLimitAmount As Double
        <DataMember(Name:="DefaultDeductibleId")> Private m_DefaultDeductibleId As Integer
        <DataMember(Name:="ClaimPolicyLimitCodeId")> Private m_ClaimPolicyLimitCodeId As Integer
        <DataMember(Name:="EffectiveDate")> Private m_EffectiveDate As DateTime
        ''' <summary>
        ''' ExpirationDdate is used as it stands in the property, the field and the contract name,
        ''' so a rename must keep this DataMember Name to stay compatible.
        ''' </summary>
        <DataMember(Name:="ExpirationDdate")> Private m_ExpirationDdate As DateTime
        <DataMember(Name:="CoverageCategory")> Private m_CoverageCategory As String
        <DataMember(Name:="WrittenPremiumRoundtoId")> Private m_WrittenPremiumRoundtoId As Integer
        <DataMember(Name:="IsObsolete")> Private m_IsObsolete As Boolean
        <DataMember(Name:="ShouldAlwaysLoad")> Private m_ShouldAlwaysLoad As Boolean
        <DataMember(Name:="ShouldAlwaysSave")> Private m_ShouldAlwaysSave As Boolean
        <DataMember(Name:="CoverageCategoryRoleTypeId")> Private m_CoverageCategoryRoleTypeId As Integer
        <DataMember(Name:="CoverageCodeDisplayTypeId")> Private m_CoverageCodeDisplayTypeId As Integer
        <DataMember(Name:="BlanketTypeId")> Private m_BlanketTypeId As Integer
        <DataMember(Name:="AcordCode")> Private m_AcordCode As String
        <DataMember(Name:="MasterCoverageCodeId")> Private m_MasterCoverageCodeId As Integer
        ''' <summary>
        ''' Boolean despite the Id suffix in its name. It is loaded with Convert.ToBoolean from
        ''' refer_to_coverage_asl_id and defaults to False when that column is absent.
        ''' </summary>
        <DataMember(Name:="ReferToCoverageASLId")> Private m_ReferToCoverageASLId As Boolean
        <DataMember(Name:="ReferToCoverageFullyEarned")> Private m_ReferToCoverageFullyEarned As Boolean
        <DataMember(Name:="ExcludeForNewBusiness")> Private m_ExcludeForNewBusiness As Boolean
        <DataMember(Name:="ExcludeFromCalcScreen")> Private m_ExcludeFromCalcScreen As Boolean
        <DataMember(Name:="ShouldCoverageRatingVersionBeUsed")> Private m_ShouldCoverageRatingVersionBeUsed As Boolean
        <DataMember(Name:="TaxRateCoverageTypeId")> Private m_TaxRateCoverageTypeId As Integer
        <DataMember(Name:="QuestionFormat")> Private m_QuestionFormat As String
        <DataMember(Name:="ApplyToPolicyFee")> Private m_ApplyToPolicyFee As Boolean
        <DataMember(Name:="ExcludeFromSummary")> Private m_ExcludeFromSummary As Boolean
        ''' <summary>
        ''' Serialized as ClaimShowEOB, a shorter name than both this field and its ClaimsShowEOBTab
        ''' property; consumers of serialized data see only the contract name.
        ''' </summary>
        <DataMember(Name:="ClaimShowEOB")> Private m_ClaimsShowEOBTab As Boolean
        <DataMember(Name:="ClaimsShowEvaluationTab")> Private m_ClaimsShowEvaluationTab As Boolean
        <DataMember(Name:="ClaimsShowNegotiationTab")> Private m_ClaimsShowNegotiationTab As Boolean
        ''' <summary>
        ''' The contract name keeps the capital L in CLaimsShowPIPNegotiationTab. Data-contract
        ''' member names are case-sensitive, so this exact spelling is what serialized data carries.
        ''' </summary>
        <DataMember(Name:="CLaimsShowPIPNegotiationTab")> Private m_ClaimsShowPIPNegotiationTab As Boolean
        <DataMember(Name:="CoveragePerilTypeId")> Private m_CoveragePerilTypeId As Integer
        <DataMember(Name:="ExcludeFromPackageSync")> Private m_ExcludeFromPackageSync As Boolean
        ''' <summary>
        ''' An auto-property that is marked as a data member itself, under its own name. With
        ''' EmitDefaultValue False, a value of 0 is left out of serialized output, and a missing
        ''' member leaves it at 0 on deserialization, so 0 and absent read the same.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property MedicareCoverageTypeId As Integer

#End Region

#Region "Constructors"

        ''' <summary>
        ''' For callers that set properties by hand. Every field starts at its type default: 0,
        ''' False, Nothing or DateTime.MinValue.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            ' Hands the view to the GenericVersionObject constructor. This class does not call
            ' LoadObjectSpecificFromDataRow itself, so any loading from the view happens through
            ' the base.
            MyBase.New(drv)
        End Sub

        Public Sub New(dr As DataRow)
            ' Passes the row to the base constructor. As with the view overload, filling the
            ' fields is left to the base invoking the override below.
            MyBase.New(dr)
        End Sub

#End Region

        ''' <summary>
        ''' Copies one database row into every field by fixed column name. Required columns are read
        ''' with the direct indexer, so a missing column throws ArgumentException. A DBNull in any
        ''' column converted with CInt, CDbl, CType, Convert.ToBoolean, Convert.ToDateTime,
        ''' Convert.ToInt32 or CStr throws InvalidCastException. Text columns read with ToString
        ''' turn DBNull into an empty string instead. Five columns are optional and are probed with
        ''' Columns.Contains before they are read.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' coveragecode_id is the key: it sets CoverageCodeId (IKeyField.Id), stored in m_CoverageCodeId and
            ' serialized as CoverageCodeId. It is not the version id, which is read separately
            ' from coveragecodeversion_id.
            Me.CoverageCodeId = CInt(dr("coveragecode_id"))
            Me.BaseCoverageCodeId = CInt(dr("basecoveragecode_id"))
            ' ToString on a DBNull value yields an empty string, so the text fields loaded this
            ' way are never Nothing after a successful load.
            Me.CoverageCode = dr("coveragecode").ToString
            Me.CoverageType = dr("coveragetype").ToString
            Me.CoverageCodeVersionId = CInt(dr("coveragecodeversion_id"))
            Me.CovOrder = CInt(dr("covorder"))
            ' Convert.ToBoolean accepts a bit column (boxed Boolean) or a numeric value, where any
            ' nonzero number gives True; DBNull throws.
            Me.ManualLimit = Convert.ToBoolean(dr("manuallimit"))
            Me.AslId = CInt(dr("asl_id"))
            Me.MajorPerilId = CInt(dr("majorperil_id"))
            Me.TypeBureauId = CInt(dr("typebureau_id"))
            Me.FullyEarned = Convert.ToBoolean(dr("fullyearned"))
            Me.CoverageExposureId = CInt(dr("coverageexposure_id"))
            ' The column name coverageexposure_dscr differs from the property name, as do
            ' upload_dscr, eff_date and exp_date, so searching for the property name will not find
            ' these columns.
            Me.CoverageExposureDescription = dr("coverageexposure_dscr").ToString
            Me.CoverageCodeVersionGroupingId = CInt(dr("coveragecodeversiongrouping_id"))
            Me.Caption = dr("caption").ToString
            Me.ToolTipText = dr("tool_tip_text").ToString
            Me.CoverageCodeDataTypeId = CInt(dr("coveragecodedatatype_id"))
            Me.ApplyToWrittenPremium = Convert.ToBoolean(dr("apply_to_written_premium"))
            Me.ScheduledItemsCategoryId = CInt(dr("scheduleditemscategory_id"))
            Me.ExcludeFromListView = Convert.ToBoolean(dr("excludefromlistview"))
            Me.IsoBureauCode = dr("iso_bureaucode").ToString
            Me.AaisBureauCode = dr("aais_bureaucode").ToString
            Me.NaiiBureauCode = dr("naii_bureaucode").ToString
            Me.NissBureauCode = dr("niss_bureaucode").ToString
            Me.UploadDescription = dr("upload_dscr").ToString
            Me.SameLimitAcrossRisks = Convert.ToBoolean(dr("samelimitacrossrisks"))
            Me.AllowMultiples = Convert.ToBoolean(dr("allow_multiples"))
            Me.DefaultCoverageLimitId = CInt(dr("default_coveragelimit_id"))
            Me.DefaultCheckbox = Convert.ToBoolean(dr("default_checkbox"))
            ' A DateTime column is returned unchanged, a string column would be parsed with the
            ' current culture, and DBNull throws, so this column must always carry a date.
            Me.DefaultManualDate = Convert.ToDateTime(dr("default_manualdate"))
            ' CDbl throws on DBNull, so every row needs a default_manuallimitamount value, even if
            ' it is 0.
            Me.DefaultManualLimitAmount = CDbl(dr("default_manuallimitamount"))
            Me.DefaultDeductibleId = CInt(dr("default_deductible_id"))
            Me.ClaimPolicyLimitCodeId = CInt(dr("claimpolicylimitcode_id"))
            Me.EffectiveDate = Convert.ToDateTime(dr("eff_date"))
            Me.ExpirationDdate = Convert.ToDateTime(dr("exp_date"))
            Me.CoverageCategory = dr("coverage_category").ToString
            Me.WrittenPremiumRoundtoId = CInt(dr("writtenpremium_roundto_id"))
            Me.IsObsolete = Convert.ToBoolean(dr("is_obsolete"))
            ' ShouldAlwaysSave is read before ShouldAlwaysLoad. The two setters are independent,
            ' so this order has no effect.
            Me.ShouldAlwaysSave = Convert.ToBoolean(dr("should_always_save"))
            Me.ShouldAlwaysLoad = Convert.ToBoolean(dr("should_always_load"))

            ' These three ids are required integer columns. A DBNull in any of them stops the load
            ' partway with InvalidCastException, leaving the fields above already assigned and the
            ' rest untouched.
            Me.CoverageCategoryRoleTypeId = CInt(dr("coveragecategoryroletype_id"))
            Me.CoverageCodeDisplayTypeId = CInt(dr("coveragecodedisplaytype_id"))
            Me.BlanketTypeId = CInt(dr("blankettype_id"))

            ' refer_to_coverage_fully_earned is required, while its sibling
            ' refer_to_coverage_asl_id is optional and is checked below. A table that lacks this
            ' column fails here.
            Me.ReferToCoverageFullyEarned = Convert.ToBoolean(dr("refer_to_coverage_fully_earned"))
            Me.ClaimsShowEOBTab = Convert.ToBoolean(dr("claims_show_eob_tab"))
            Me.ClaimsShowEvaluationTab = Convert.ToBoolean(dr("claims_show_evaluation_tab"))

            ' Checks the table schema, not the value. A table with no acord_code column gives an
            ' empty AcordCode instead of an indexer exception, and a column that exists but holds
            ' DBNull also gives an empty string through ToString.
            If dr.Table.Columns.Contains("acord_code") Then
                Me.AcordCode = dr("acord_code").ToString
            Else
                Me.AcordCode = String.Empty
            End If

            If dr.Table.Columns.Contains("master_coveragecode_id") Then
                ' CType to Integer throws on DBNull, so when the column exists it must hold a
                ' value; only a missing column falls back to 0.
                Me.MasterCoverageCodeId = CType(dr("master_coveragecode_id"), Integer)
            Else
                Me.MasterCoverageCodeId = 0
            End If

            If dr.Table.Columns.Contains("refer_to_coverage_asl_id") Then
                Me.ReferToCoverageASLId = Convert.ToBoolean(dr("refer_to_coverage_asl_id"))
            Else
                Me.ReferToCoverageASLId = False
            End If

            If dr.Table.Columns.Contains("exclude_for_new_business") Then

                ' As in the checks above, a missing column maps to False, the same value a newly
                ' constructed object already holds.
                Me.ExcludeForNewBusiness = Convert.ToBoolean(dr("exclude_for_new_business"))
            Else
                Me.ExcludeForNewBusiness = False
            End If

            ' From here on the columns are required again, so exclude_from_calc_screen and the
            ' columns after it must exist in every table passed to this method.
            Me.ExcludeFromCalcScreen = Convert.ToBoolean(dr("exclude_from_calc_screen"))
            Me.ShouldCoverageRatingVersionBeUsed = Convert.ToBoolean(dr("should_coverageratingversion_be_used"))
            Me.TaxRateCoverageTypeId = CType(dr("taxratecoveragetype_id"), Integer)
            ' Unlike the ToString calls above, CStr throws InvalidCastException on DBNull. So
            ' question_format must be non-null, whereas caption or coveragecode may be null.
            Me.QuestionFormat = CStr(dr("question_format"))
            Me.ApplyToPolicyFee = Convert.ToBoolean(dr("apply_to_policy_fee"))

            Me.ExcludeFromSummary = Convert.ToBoolean(dr("exclude_from_summary"))
            Me.ClaimsShowNegotiationTab = Convert.ToBoolean(dr("claims_show_negotiation_tab"))
            Me.ClaimsShowPIPNegotiationTab = Convert.ToBoolean(dr("claims_show_pip_negotiation_tab"))
            Me.ExcludeFromPackageSync = Convert.ToBoolean(dr("exclude_from_packagesync"))
            Me.CoveragePerilTypeId = Convert.ToInt32(dr("coverageperiltype_id"))

            If dr.Table.Columns.Contains("medicarecoveragetype_id") Then
                ' Convert.ToInt32 throws on DBNull here, even though the column itself is
                ' optional.
                Me.MedicareCoverageTypeId = Convert.ToInt32(dr("medicarecoveragetype_id"))
            Else
                ' Nothing assigned to an Integer is 0, and with EmitDefaultValue False that 0 is
                ' then omitted when the object is serialized.
                Me.MedicareCoverageTypeId = Nothing
            End If
        End Sub 'LoadObjectSpecificFromDataRow

#Region " Overridable Method "

        ''' <summary>
        ''' Gives a readable identity for logs and debugging, for example CoverageCodeId 12, BaseCoverageCodeId
        ''' 3 and Description "Liability" give "CoverageCodeId(12), BaseCoverageCodeId(3)
        ''' 'Liability'".
        ''' </summary>
        Public Overrides Function ToString() As String
            ' Description comes from the base class, since this class declares no such member.
            ' Caption and the other text fields are not part of this string.
            Return String.Format("CoverageCodeId({0}), BaseCoverageCodeId({1}) '{2}'", CoverageCodeId, BaseCoverageCodeId, Description)
        End Function

#End Region

#Region "Key Field Implementation"

        ''' <summary>
        ''' Implements IKeyField.Id, so code that handles objects through IKeyField reads and writes
        ''' this same field. Changing it changes the object's key, not CoverageCodeVersionId.
        ''' </summary>
        Public Property CoverageCodeId As Integer Implements IKeyField.Id
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

#End Region

#Region " Properties "

        ''' <summary>
        ''' Shown in ToString next to the key.
        ''' </summary>
        Public Property BaseCoverageCodeId As Integer
            Get
                Return m_BaseCoverageCodeId
            End Get
            Set(value As Integer)
                m_BaseCoverageCodeId = value
            End Set
        End Property

        Public Overloads Property CoverageCode As String
            Get
                Return m_CoverageCode
            End Get
            Set(value As String)
                m_CoverageCode = value
            End Set
        End Property

        Public Property CoverageType As String
            Get
                Return m_CoverageType
            End Get
            Set(value As String)
                m_CoverageType = value
            End Set
        End Property

        Public Property CoverageCodeVersionId As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(value As Integer)
                m_CoverageCodeVersionId = value
            End Set
        End Property

        Public Property CovOrder As Integer
            Get
                Return m_CovOrder
            End Get
            Set(value As Integer)
                m_CovOrder = value
            End Set
        End Property

        Public Property ManualLimit As Boolean
            Get
                Return m_ManualLimit
            End Get
            Set(value As Boolean)
                m_ManualLimit = value
            End Set
        End Property

        Public Property AslId As Integer
            Get
                Return m_AslId
            End Get
            Set(value As Integer)
                m_AslId = value
            End Set
        End Property

        Public Property MajorPerilId As Integer
            Get
                Return m_MajorPerilId
            End Get
            Set(value As Integer)
                m_MajorPerilId = value
            End Set
        End Property

        Public Property TypeBureauId As Integer
            Get
                Return m_TypeBureauId
            End Get
            Set(value As Integer)
                m_TypeBureauId = value
            End Set
        End Property

        Public Property FullyEarned As Boolean
            Get
                Return m_FullyEarned
            End Get
            Set(value As Boolean)
                m_FullyEarned = value
            End Set
        End Property

        Public Property CoverageExposureId As Integer
            Get
                Return m_CoverageExposureId
            End Get
            Set(value As Integer)
                m_CoverageExposureId = value
            End Set
        End Property

        Public Property CoverageExposureDescription As String
            Get
                Return m_CoverageExposureDescription
            End Get
            Set(value As String)
                m_CoverageExposureDescription = value
            End Set
        End Property

        Public Property CoverageCodeVersionGroupingId As Integer
            Get
                Return m_CoverageCodeVersionGroupingId
            End Get
            Set(value As Integer)
                m_CoverageCodeVersionGroupingId = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return m_Caption
            End Get
            Set(value As String)
                m_Caption = value
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_tooltiptext, whose serialized name is Tool_Tip_Text.
        ''' </summary>
        Public Property ToolTipText As String
            Get
                Return m_tooltiptext
            End Get
            Set(value As String)
                m_tooltiptext = value
            End Set
        End Property

        Public Property CoverageCodeDataTypeId As Integer
            Get
                Return m_CoverageCodeDataTypeId
            End Get
            Set(value As Integer)
                m_CoverageCodeDataTypeId = value
            End Set
        End Property

        Public Property ApplyToWrittenPremium As Boolean
            Get
                Return m_ApplyToWrittenPremium
            End Get
            Set(value As Boolean)
                m_ApplyToWrittenPremium = value
            End Set
        End Property

        Public Property ScheduledItemsCategoryId As Integer
            Get
                Return m_ScheduledItemsCategoryId
            End Get
            Set(value As Integer)
                m_ScheduledItemsCategoryId = value
            End Set
        End Property

        Public Property ExcludeFromListView As Boolean
            Get
                Return m_ExcludeFromListView
            End Get
            Set(value As Boolean)
                m_ExcludeFromListView = value
            End Set
        End Property

        Public Property IsoBureauCode As String
            Get
                Return m_IsoBureauCode
            End Get
            Set(value As String)
                m_IsoBureauCode = value
            End Set
        End Property

        Public Property AaisBureauCode As String
            Get
                Return m_AaisBureauCode
            End Get
            Set(value As String)
                m_AaisBureauCode = value
            End Set
        End Property

        Public Property NaiiBureauCode As String
            Get
                Return m_NaiiBureauCode
            End Get
            Set(value As String)
                m_NaiiBureauCode = value
            End Set
        End Property

        Public Property NissBureauCode As String
            Get
                Return m_NissBureauCode
            End Get
            Set(value As String)
                m_NissBureauCode = value
            End Set
        End Property

        Public Property UploadDescription As String
            Get
                Return m_UploadDescription
            End Get
            Set(value As String)
                m_UploadDescription = value
            End Set
        End Property

        Public Property SameLimitAcrossRisks As Boolean
            Get
                Return m_SameLimitAcrossRisks
            End Get
            Set(value As Boolean)
                m_SameLimitAcrossRisks = value
            End Set
        End Property

        Public Property AllowMultiples As Boolean
            Get
                Return m_AllowMultiples
            End Get
            Set(value As Boolean)
                m_AllowMultiples = value
            End Set
        End Property

        Public Property DefaultCoverageLimitId As Integer
            Get
                Return m_DefaultCoverageLimitId
            End Get
            Set(value As Integer)
                m_DefaultCoverageLimitId = value
            End Set
        End Property

        Public Property DefaultCheckbox As Boolean
            Get
                Return m_DefaultCheckbox
            End Get
            Set(value As Boolean)
                m_DefaultCheckbox = value
            End Set
        End Property

        Public Property DefaultManualDate As DateTime
            Get
                Return m_DefaultManualDate
            End Get
            Set(value As DateTime)
                m_DefaultManualDate = value
            End Set
        End Property

        Public Property DefaultManualLimitAmount As Double
            Get
                Return m_DefaultManualLimitAmount
            End Get
            Set(value As Double)
                m_DefaultManualLimitAmount = value
            End Set
        End Property

        Public Property DefaultDeductibleId As Integer
            Get
                Return m_DefaultDeductibleId
            End Get
            Set(value As Integer)
                m_DefaultDeductibleId = value
            End Set
        End Property

        Public Property ClaimPolicyLimitCodeId As Integer
            Get
                Return m_ClaimPolicyLimitCodeId
            End Get
            Set(value As Integer)
                m_ClaimPolicyLimitCodeId = value
            End Set
        End Property

        Public Property EffectiveDate As DateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As DateTime)
                m_EffectiveDate = value
            End Set
        End Property

        Public Property ExpirationDdate As DateTime
            Get
                Return m_ExpirationDdate
            End Get
            Set(value As DateTime)
                m_ExpirationDdate = value
            End Set
        End Property

        Public Property CoverageCategory As String
            Get
                Return m_CoverageCategory
            End Get
            Set(value As String)
                m_CoverageCategory = value
            End Set
        End Property

        Public Property WrittenPremiumRoundtoId As Integer
            Get
                Return m_WrittenPremiumRoundtoId
            End Get
            Set(value As Integer)
                m_WrittenPremiumRoundtoId = value
            End Set
        End Property

        Public Property IsObsolete As Boolean
            Get
                Return m_IsObsolete
            End Get
            Set(value As Boolean)
                m_IsObsolete = value
            End Set
        End Property

        Public Property ShouldAlwaysLoad As Boolean
            Get
                Return m_ShouldAlwaysLoad
            End Get
            Set(value As Boolean)
                m_ShouldAlwaysLoad = value
            End Set
        End Property


        Public Property ShouldAlwaysSave As Boolean
            Get
                Return m_ShouldAlwaysSave
            End Get
            Set(value As Boolean)
                m_ShouldAlwaysSave = value
            End Set
        End Property


        Public Property CoverageCategoryRoleTypeId As Integer
            Get
                Return m_CoverageCategoryRoleTypeId
            End Get
            Set(value As Integer)
                m_CoverageCategoryRoleTypeId = value
            End Set
        End Property

        Public Property CoverageCodeDisplayTypeId As Integer
            Get
                Return m_CoverageCodeDisplayTypeId
            End Get
            Set(value As Integer)
                m_CoverageCodeDisplayTypeId = value
            End Set
        End Property

        Public Property BlanketTypeId As Integer
            Get
                Return m_BlanketTypeId
            End Get
            Set(value As Integer)
                m_BlanketTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Holds an empty string rather than Nothing when loaded from a table without acord_code.
        ''' </summary>
        Public Property AcordCode As String
            Get
                Return m_AcordCode
            End Get
            Set(value As String)
                m_AcordCode = value
            End Set
        End Property

        ''' <summary>
        ''' Set to 0 when loaded from a table without master_coveragecode_id; nothing here
        ''' distinguishes that case from a stored 0.
        ''' </summary>
        Public Property MasterCoverageCodeId As Integer
            Get
                Return m_MasterCoverageCodeId
            End Get
            Set(value As Integer)
                m_MasterCoverageCodeId = value
            End Set
        End Property

        Public Property ReferToCoverageASLId As Boolean
            Get
                Return m_ReferToCoverageASLId
            End Get
            Set(value As Boolean)
                m_ReferToCoverageASLId = value
            End Set
        End Property

        Public Property ReferToCoverageFullyEarned As Boolean
            Get
                Return m_ReferToCoverageFullyEarned
            End Get
            Set(value As Boolean)
                m_ReferToCoverageFullyEarned = value
            End Set
        End Property

        Public Property ExcludeForNewBusiness As Boolean
            Get
                Return m_ExcludeForNewBusiness
            End Get
            Set(value As Boolean)
                m_ExcludeForNewBusiness = value
            End Set
        End Property

        Public Property ExcludeFromCalcScreen As Boolean
            Get
                Return m_ExcludeFromCalcScreen
            End Get
            Set(value As Boolean)
                m_ExcludeFromCalcScreen = value
            End Set
        End Property

        Public Property ShouldCoverageRatingVersionBeUsed As Boolean
            Get
                Return m_ShouldCoverageRatingVersionBeUsed
            End Get
            Set(value As Boolean)
                m_ShouldCoverageRatingVersionBeUsed = value
            End Set
        End Property

        Public Property TaxRateCoverageTypeId As Integer
            Get
                Return m_TaxRateCoverageTypeId
            End Get
            Set(value As Integer)
                m_TaxRateCoverageTypeId = value
            End Set
        End Property

        Public Property QuestionFormat As String
            Get
                Return m_QuestionFormat
            End Get
            Set(value As String)
                m_QuestionFormat = value
            End Set
        End Property

        Public Property ApplyToPolicyFee As Boolean
            Get
                Return m_ApplyToPolicyFee
            End Get
            Set(value As Boolean)
                m_ApplyToPolicyFee = value
            End Set
        End Property

        Public Property ExcludeFromSummary As Boolean
            Get
                Return m_ExcludeFromSummary
            End Get
            Set(value As Boolean)
                m_ExcludeFromSummary = value
            End Set
        End Property


        Public Property ClaimsShowEOBTab As Boolean
            Get
                Return m_ClaimsShowEOBTab
            End Get
            Set(value As Boolean)
                m_ClaimsShowEOBTab = value
            End Set
        End Property


        Public Property ClaimsShowEvaluationTab As Boolean
            Get
                Return m_ClaimsShowEvaluationTab
            End Get
            Set(value As Boolean)
                m_ClaimsShowEvaluationTab = value
            End Set
        End Property

        Public Property ClaimsShowNegotiationTab As Boolean
            Get
                Return m_ClaimsShowNegotiationTab
            End Get
            Set(value As Boolean)
                m_ClaimsShowNegotiationTab = value
            End Set
        End Property

        Public Property ClaimsShowPIPNegotiationTab As Boolean
            Get
                Return m_ClaimsShowPIPNegotiationTab
            End Get
            Set(value As Boolean)
                m_ClaimsShowPIPNegotiationTab = value
            End Set
        End Property

        Public Property CoveragePerilTypeId As Integer
            Get
                Return m_CoveragePerilTypeId
            End Get
            Set(value As Integer)
                m_CoveragePerilTypeId = value
            End Set
        End Property

        Public Property ExcludeFromPackageSync As Boolean
            Get
                Return m_ExcludeFromPackageSync
            End Get
            Set(value As Boolean)
                m_ExcludeFromPackageSync = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Pairs one coverage code id with one coverage type id, loaded from a row that holds both ids
    ''' and the link's own id. It does not implement IKeyField, so its link id is exposed only as an
    ''' ordinary property.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CoverageCodeCoverageTypeLink
        Inherits GenericVersionObject

#Region " Data Members "

        <DataMember(Name:="CoverageCodeCoverageTypeLinkId")> Private m_CoverageCodeCoverageTypeLinkId As Integer
        <DataMember(Name:="CoverageTypeId")> Private m_CoverageTypeId As Integer
        <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer

#End Region

#Region "Constructors"

        Public Sub New()
        End Sub

        Public Sub New(drv As DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Like CoverageCode, passes the row to GenericVersionObject and leaves the loading to the
        ''' base.
        ''' </summary>
        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


        ''' <summary>
        ''' All three columns are required and read with CInt, so a missing column throws
        ''' ArgumentException and a DBNull throws InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            Me.CoverageCodeCoverageTypeLinkId = CInt(dr("coveragecodecoveragetypelink_id"))
            Me.CoverageTypeId = CInt(dr("coveragetype_id"))
            Me.CoverageCodeId = CInt(dr("coveragecode_id"))
        End Sub 'LoadObjectSpecificFromDataRow

#Region " Properties "

        Public Property CoverageCodeCoverageTypeLinkId As Integer
            Get
                Return m_CoverageCodeCoverageTypeLinkId
            End Get
            Set(value As Integer)
                m_CoverageCodeCoverageTypeLinkId = value
            End Set
        End Property

        Public Property CoverageTypeId As Integer
            Get
                Return m_CoverageTypeId
            End Get
            Set(value As Integer)
                m_CoverageTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Uses the same contract name CoverageCodeId as the key member of CoverageCode, though
        ''' here it is a plain property and not an IKeyField key.
        ''' </summary>
        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                m_CoverageCodeId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Adds a coverage code version id to the user type link members handled by UserTypeLinkBase.
    ''' It links to a version id, not to the CoverageCode key.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CoverageCodeVersionUserType
        Inherits UserTypeLinkBase

#Region " Data Members "

        <DataMember(Name:="CoverageCodeVersionId")> Private m_CoverageCodeVersionId As Integer

#End Region

#Region "Constructors"
        ''' <summary>
        ''' For callers that fill properties by hand. Unlike the two classes above there is no
        ''' DataRowView overload, so a view's row must be passed as a DataRow.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
            ' Runs the base loader first so the members that UserTypeLinkBase reads from the row
            ' are set. Without this call those members would stay at their defaults and only the
            ' version id would be filled.
            MyBase.LoadObjectSpecificFromDataRow(dr)
            ' coveragecodeversion_id must be present and non-null. Otherwise the indexer or CInt
            ' throws after the base members have already been assigned.
            Me.CoverageCodeVersionId = CInt(dr("coveragecodeversion_id"))
        End Sub

#Region " Properties "

        ''' <summary>
        ''' Holds the same kind of id as CoverageCode.CoverageCodeVersionId; both are read from a
        ''' coveragecodeversion_id column.
        ''' </summary>
        Public Property CoverageCodeVersionId As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(value As Integer)
                m_CoverageCodeVersionId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
