Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration
    ''' <summary>
    ''' One coverage code version row. Every member uses EmitDefaultValue False, so zero, False and
    ''' Nothing values are left out of the serialized form and read back as the type default. A
    ''' CovOrder of 0 therefore cannot be told apart from one that was never set.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CoverageCodeVersion
        Inherits InsObject

#Region " Class Scope Declarations "

        ''' <summary>
        ''' The first five fields are Protected and can be set directly by derived classes. The rest
        ''' are Private and change only through their properties.
        ''' </summary>
        <DataField("coveragecodeversion_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeVersionId As Integer

        ''' <summary>
        ''' Maps column version_id to contract name VersionId. A VersionId of 0 is omitted when
        ''' written and read back as 0, the Integer default, so the round trip gives the same number
        ''' even though the element is absent.
        ''' </summary>
        <DataField("version_id")> _
        <Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer

        ''' <summary>
        ''' Protected like the fields above it, so a derived class can assign m_CoverageCodeId
        ''' directly without going through the CoverageCodeId setter and its SetFieldValue call.
        ''' </summary>
        <DataField("coveragecode_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeId As Integer

        ''' <summary>
        ''' Derived classes may write m_CovOrder directly. Such a write skips the SetFieldValue call
        ''' that the CovOrder setter makes, so whatever that call does is not applied to it.
        ''' </summary>
        <DataField("covorder")> _
        <Runtime.Serialization.DataMember(Name:="CovOrder", EmitDefaultValue:=False)> _
        Protected m_CovOrder As Integer

        ''' <summary>
        ''' The last Protected field. A False value is never emitted, and an absent element reads
        ''' back as False, so False and "not sent" end up the same on the receiving side.
        ''' </summary>
        <DataField("manuallimit")> _
        <Runtime.Serialization.DataMember(Name:="ManualLimit", EmitDefaultValue:=False)> _
        Protected m_ManualLimit As Boolean

        ''' <summary>
        ''' The first Private field. From here down, outside code can only change a value through
        ''' its property, and each property setter routes through SetFieldValue.
        ''' </summary>
        <DataField("asl_id")> _
        <Runtime.Serialization.DataMember(Name:="AslId", EmitDefaultValue:=False)>
        Private m_AslId As Integer

        ''' <summary>
        ''' Integer id mapped to column majorperil_id. As with every Integer here, 0 is left out of
        ''' the payload and restored as 0.
        ''' </summary>
        <DataField("majorperil_id")> _
        <Runtime.Serialization.DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)>
        Private m_MajorPerilId As Integer

        ''' <summary>
        ''' Maps column typebureau_id. The class keeps no link between this id and the four bureau
        ''' code strings further down; each is stored and serialized separately.
        ''' </summary>
        <DataField("typebureau_id")> _
        <Runtime.Serialization.DataMember(Name:="TypeBureauId", EmitDefaultValue:=False)>
        Private m_TypeBureauId As Integer

        ''' <summary>
        ''' A Boolean flag. Only True values appear in the payload; a missing FullyEarned element
        ''' deserializes to False.
        ''' </summary>
        <DataField("fullyearned")> _
        <Runtime.Serialization.DataMember(Name:="FullyEarned", EmitDefaultValue:=False)>
        Private m_FullyEarned As Boolean

        ''' <summary>
        ''' Maps column coverageexposure_id to contract name CoverageExposureId, with the usual rule
        ''' that 0 is not written.
        ''' </summary>
        <DataField("coverageexposure_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageExposureId", EmitDefaultValue:=False)>
        Private m_CoverageExposureId As Integer

        ''' <summary>
        ''' Integer id for column coveragecodeversiongrouping_id. The contract name matches the
        ''' property name exactly, unlike DefaultCoverageLimitId below.
        ''' </summary>
        <DataField("coveragecodeversiongrouping_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeVersionGroupingId", EmitDefaultValue:=False)>
        Private m_CoverageCodeVersionGroupingId As Integer

        ''' <summary>
        ''' One of six string fields that take part in the Empty/Nothing swap. It starts as
        ''' String.Empty in the constructor, becomes Nothing during writing if blank, and goes back
        ''' to String.Empty afterwards.
        ''' </summary>
        <DataField("caption")> _
        <Runtime.Serialization.DataMember(Name:="Caption", EmitDefaultValue:=False)>
        Private m_Caption As String

        ''' <summary>
        ''' Integer id for column coveragecodedatatype_id. It is stored as a plain id; this class
        ''' does not check it against any list of types.
        ''' </summary>
        <DataField("coveragecodedatatype_id")> _
        <Runtime.Serialization.DataMember(Name:="CoverageCodeDataTypeId", EmitDefaultValue:=False)>
        Private m_CoverageCodeDataTypeId As Integer

        ''' <summary>
        ''' A Boolean for column apply_to_written_premium. False is omitted when written and read
        ''' back as False.
        ''' </summary>
        <DataField("apply_to_written_premium")> _
        <Runtime.Serialization.DataMember(Name:="ApplyToWrittenPremium", EmitDefaultValue:=False)>
        Private m_ApplyToWrittenPremium As Boolean

        ''' <summary>
        ''' The contract name is DefaultLiabilityCoverageLimitId, although the property is
        ''' DefaultCoverageLimitId. CoveragePlanDetail maps the same column under the contract name
        ''' DefaultCoverageLimitId. Serialized clients depend on this exact name, so it must not be
        ''' changed to match the property.
        ''' </summary>
        <DataField("default_coveragelimit_id")> _
        <Runtime.Serialization.DataMember(Name:="DefaultLiabilityCoverageLimitId", EmitDefaultValue:=False)>
        Private m_DefaultCoverageLimitId As Integer

        ''' <summary>
        ''' A Boolean for column default_checkbox. As with the other flags, only a True value is
        ''' written to the payload.
        ''' </summary>
        <DataField("default_checkbox")> _
        <Runtime.Serialization.DataMember(Name:="DefaultCheckbox", EmitDefaultValue:=False)>
        Private m_DefaultCheckbox As Boolean

        ''' <summary>
        ''' The three InsDateTime fields go through the same cycle as the strings, using the type's
        ''' own empty and nothing states in the serialization hooks.
        ''' </summary>
        <DataField("default_manualdate")> _
        <Runtime.Serialization.DataMember(Name:="DefaultManualDate", EmitDefaultValue:=False)>
        Private m_DefaultManualDate As InsDateTime

        ''' <summary>
        ''' An amount of 0 is omitted when written and read back as 0, because Decimal defaults to
        ''' zero.
        ''' </summary>
        <DataField("default_manuallimitamount")> _
        <Runtime.Serialization.DataMember(Name:="DefaultManualLimitAmount", EmitDefaultValue:=False)>
        Private m_DefaultManualLimitAmount As Decimal

        ''' <summary>
        ''' Integer id for column scheduleditemscategory_id. A value of 0 is omitted when written
        ''' and comes back as 0.
        ''' </summary>
        <DataField("scheduleditemscategory_id")> _
        <Runtime.Serialization.DataMember(Name:="ScheduledItemsCategoryId", EmitDefaultValue:=False)>
        Private m_ScheduledItemsCategoryId As Integer

        ''' <summary>
        ''' Integer id for column claimpolicylimitcode_id, following the same omit-zero rule as the
        ''' other ids.
        ''' </summary>
        <DataField("claimpolicylimitcode_id")> _
        <Runtime.Serialization.DataMember(Name:="ClaimPolicyLimitCodeId", EmitDefaultValue:=False)>
        Private m_ClaimPolicyLimitCodeId As Integer

        ''' <summary>
        ''' An InsDateTime with separate empty and nothing states. This class does not compare
        ''' EffDate with ExpDate; each date is stored, set and serialized on its own.
        ''' </summary>
        <DataField("eff_date")> _
        <Runtime.Serialization.DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Private m_EffDate As InsDateTime

        ''' <summary>
        ''' Handled in all three serialization hooks, like EffDate: it is switched to its nothing
        ''' state for writing when empty, and back to empty afterwards.
        ''' </summary>
        <DataField("exp_date")> _
        <Runtime.Serialization.DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
        Private m_ExpDate As InsDateTime

        ''' <summary>
        ''' The first of four bureau code strings. Each one starts as String.Empty and is blanked to
        ''' Nothing only while the object is being written.
        ''' </summary>
        <DataField("iso_bureaucode")> _
        <Runtime.Serialization.DataMember(Name:="IsoBureauCode", EmitDefaultValue:=False)>
        Private m_IsoBureauCode As String

        ''' <summary>
        ''' Follows the same string cycle as IsoBureauCode: String.Empty in the constructor, Nothing
        ''' during writing when blank, String.Empty again afterwards.
        ''' </summary>
        <DataField("aais_bureaucode")> _
        <Runtime.Serialization.DataMember(Name:="AaisBureauCode", EmitDefaultValue:=False)>
        Private m_AaisBureauCode As String

        ''' <summary>
        ''' A string field included in the constructor and in all three hooks, so it is never left
        ''' as Nothing on a constructed or deserialized object.
        ''' </summary>
        <DataField("naii_bureaucode")> _
        <Runtime.Serialization.DataMember(Name:="NaiiBureauCode", EmitDefaultValue:=False)>
        Private m_NaiiBureauCode As String

        ''' <summary>
        ''' The last bureau code string. Whitespace-only text is dropped on writing and comes back
        ''' as String.Empty.
        ''' </summary>
        <DataField("niss_bureaucode")> _
        <Runtime.Serialization.DataMember(Name:="NissBureauCode", EmitDefaultValue:=False)>
        Private m_NissBureauCode As String

        ''' <summary>
        ''' A string for column upload_dscr. It is the sixth string that the constructor and the
        ''' hooks normalize.
        ''' </summary>
        <DataField("upload_dscr")> _
        <Runtime.Serialization.DataMember(Name:="UploadDscr", EmitDefaultValue:=False)>
        Private m_UploadDscr As String

        ''' <summary>
        ''' A Boolean for column excludefromlistview. False and absent mean the same thing once the
        ''' object is read back.
        ''' </summary>
        <DataField("excludefromlistview")> _
        <Runtime.Serialization.DataMember(Name:="ExcludeFromListview", EmitDefaultValue:=False)>
        Private m_ExcludeFromListview As Boolean

        ''' <summary>
        ''' A Boolean for column samelimitacrossrisks. Only True values are written to the payload.
        ''' </summary>
        <DataField("samelimitacrossrisks")> _
        <Runtime.Serialization.DataMember(Name:="SameLimitAcrossRisks", EmitDefaultValue:=False)>
        Private m_SameLimitAcrossRisks As Boolean

        ''' <summary>
        ''' A Boolean flag for column is_claimcoverage. It is stored independently of
        ''' ClaimSortOrder, and this class links the two in no way.
        ''' </summary>
        <DataField("is_claimcoverage")> _
        <Runtime.Serialization.DataMember(Name:="IsClaimCoverage", EmitDefaultValue:=False)>
        Private m_IsClaimCoverage As Boolean

        ''' <summary>
        ''' A sort position of 0 is not written, but because Integer defaults to 0 it reads back as
        ''' 0, so ordering values survive the round trip.
        ''' </summary>
        <DataField("claim_sort_order")> _
        <Runtime.Serialization.DataMember(Name:="ClaimSortOrder", EmitDefaultValue:=False)>
        Private m_ClaimSortOrder As Integer

        ''' <summary>
        ''' A Boolean for column appraisal_coverage. It is stored separately from
        ''' AppraisalSortOrder, with no check between the two.
        ''' </summary>
        <DataField("appraisal_coverage")> _
        <Runtime.Serialization.DataMember(Name:="AppraisalCoverage", EmitDefaultValue:=False)>
        Private m_AppraisalCoverage As Boolean

        ''' <summary>
        ''' Integer sort position for appraisal use. A value of 0 is omitted from the payload and
        ''' restored as 0.
        ''' </summary>
        <DataField("appraisal_sort_order")> _
        <Runtime.Serialization.DataMember(Name:="AppraisalSortOrder", EmitDefaultValue:=False)>
        Private m_AppraisalSortOrder As Integer

        ''' <summary>
        ''' A Boolean for column allow_multiples. A missing element deserializes to False.
        ''' </summary>
        <DataField("allow_multiples")> _
        <Runtime.Serialization.DataMember(Name:="AllowMultiples", EmitDefaultValue:=False)>
        Private m_AllowMultiples As Boolean

        ''' <summary>
        ''' A Boolean for column excludefromcoverageplans, which follows the usual omit-False rule.
        ''' </summary>
        <DataField("excludefromcoverageplans")> _
        <Runtime.Serialization.DataMember(Name:="ExcludeFromCoveragePlans", EmitDefaultValue:=False)>
        Private m_ExcludeFromCoveragePlans As Boolean

        ''' <summary>
        ''' The last mapped field. Like every other member, it uses EmitDefaultValue False.
        ''' </summary>
        <DataField("exclude_from_summary")> _
        <Runtime.Serialization.DataMember(Name:="ExcludeFromSummary", EmitDefaultValue:=False)>
        Private m_ExcludeFromSummary As Boolean

#End Region

#Region " Class Construction "

        ''' <summary>
        ''' The strings start as String.Empty so readers need no null checks. DataContractSerializer
        ''' does not run this constructor when it creates an object, so OnDeserializedMethod has to
        ''' restore the same values.
        ''' </summary>
        Public Sub New()
            ' The base constructor runs first, so any base state exists before this class assigns
            ' its string defaults.
            MyBase.New()
            ' These six assignments cover the same six strings as the three serialization hooks.
            ' The date, Integer, Boolean and Decimal fields are left at their defaults.
            Me.m_Caption = String.Empty
            Me.m_IsoBureauCode = String.Empty
            Me.m_AaisBureauCode = String.Empty
            Me.m_NaiiBureauCode = String.Empty
            Me.m_NissBureauCode = String.Empty
            ' After this line, none of the six string getters returns Nothing on a newly
            ' constructed object.
            Me.m_UploadDscr = String.Empty
        End Sub

#End Region

#Region " Class Property Declarations "

        ''' <summary>
        ''' The getter returns the field as stored. The setter passes the field, the new value, the
        ''' literal property name and True to SetFieldValue.
        ''' </summary>
        Public Property CoverageCodeVersionId() As Integer
            Get
                Return Me.m_CoverageCodeVersionId
            End Get
            Set(value As Integer)
                ' Every setter in this class passes True as the last argument to SetFieldValue,
                ' and passes the property name, not the DataMember name, as the string.
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeVersionId, value, "CoverageCodeVersionId", True)
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return Me.m_VersionId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_VersionId, value, "VersionId", True)
            End Set
        End Property

        Public Property CoverageCodeId() As Integer
            Get
                Return Me.m_CoverageCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeId, value, "CoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns m_CovOrder with no adjustment, so a value a derived class wrote
        ''' directly to the field is returned as is.
        ''' </summary>
        Public Property CovOrder() As Integer
            Get
                Return Me.m_CovOrder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CovOrder, value, "CovOrder", True)
            End Set
        End Property

        Public Property ManualLimit() As Boolean
            Get
                Return Me.m_ManualLimit
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ManualLimit, value, "ManualLimit", True)
            End Set
        End Property

        Public Property AslId() As Integer
            Get
                Return Me.m_AslId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AslId, value, "AslId", True)
            End Set
        End Property

        Public Property MajorPerilId() As Integer
            Get
                Return Me.m_MajorPerilId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_MajorPerilId, value, "MajorPerilId", True)
            End Set
        End Property

        Public Property TypeBureauId() As Integer
            Get
                Return Me.m_TypeBureauId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TypeBureauId, value, "TypeBureauId", True)
            End Set
        End Property

        Public Property FullyEarned() As Boolean
            Get
                Return Me.m_FullyEarned
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FullyEarned, value, "FullyEarned", True)
            End Set
        End Property

        Public Property CoverageExposureId() As Integer
            Get
                Return Me.m_CoverageExposureId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageExposureId, value, "CoverageExposureId", True)
            End Set
        End Property

        Public Property CoverageCodeVersionGroupingId() As Integer
            Get
                Return Me.m_CoverageCodeVersionGroupingId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeVersionGroupingId, value, "CoverageCodeVersionGroupingId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter has no Nothing check. It relies on the constructor or OnDeserializedMethod
        ''' having put String.Empty in place of Nothing.
        ''' </summary>
        Public Property Caption() As String
            Get
                Return Me.m_Caption
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Caption, value, "Caption", True)
            End Set
        End Property

        Public Property CoverageCodeDataTypeId() As Integer
            Get
                Return Me.m_CoverageCodeDataTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CoverageCodeDataTypeId, value, "CoverageCodeDataTypeId", True)
            End Set
        End Property

        Public Property ApplyToWrittenPremium() As Boolean
            Get
                Return Me.m_ApplyToWrittenPremium
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ApplyToWrittenPremium, value, "ApplyToWrittenPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The name handed to SetFieldValue is DefaultCoverageLimitId, while the contract name is
        ''' DefaultLiabilityCoverageLimitId. Renaming one of these does not change the other.
        ''' </summary>
        Public Property DefaultCoverageLimitId() As Integer
            Get
                Return Me.m_DefaultCoverageLimitId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DefaultCoverageLimitId, value, "DefaultCoverageLimitId", True)
            End Set
        End Property

        Public Property DefaultCheckbox() As Boolean
            Get
                Return Me.m_DefaultCheckbox
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DefaultCheckbox, value, "DefaultCheckbox", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns m_DefaultManualDate directly. Its empty and nothing states are
        ''' managed by the serialization hooks, not by this property.
        ''' </summary>
        Public Property DefaultManualDate() As InsDateTime
            Get
                Return Me.m_DefaultManualDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_DefaultManualDate, value, "DefaultManualDate", True)
            End Set
        End Property

        ''' <summary>
        ''' A Decimal amount with no range check in this class. Any value, including a negative one,
        ''' is handed to SetFieldValue.
        ''' </summary>
        Public Property DefaultManualLimitAmount() As Decimal
            Get
                Return Me.m_DefaultManualLimitAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_DefaultManualLimitAmount, value, "DefaultManualLimitAmount", True)
            End Set
        End Property

        Public Property ScheduledItemsCategoryId() As Integer
            Get
                Return Me.m_ScheduledItemsCategoryId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ScheduledItemsCategoryId, value, "ScheduledItemsCategoryId", True)
            End Set
        End Property

        Public Property ClaimPolicyLimitCodeId() As Integer
            Get
                Return Me.m_ClaimPolicyLimitCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimPolicyLimitCodeId, value, "ClaimPolicyLimitCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' EffDate and ExpDate are set independently. Setting one never reads or changes the other.
        ''' </summary>
        Public Property EffDate() As InsDateTime
            Get
                Return Me.m_EffDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_EffDate, value, "EffDate", True)
            End Set
        End Property

        Public Property ExpDate() As InsDateTime
            Get
                Return Me.m_ExpDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ExpDate, value, "ExpDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Like Caption, the getter depends on the String.Empty default and the hooks to avoid
        ''' returning Nothing.
        ''' </summary>
        Public Property IsoBureauCode() As String
            Get
                Return Me.m_IsoBureauCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_IsoBureauCode, value, "IsoBureauCode", True)
            End Set
        End Property

        Public Property AaisBureauCode() As String
            Get
                Return Me.m_AaisBureauCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_AaisBureauCode, value, "AaisBureauCode", True)
            End Set
        End Property

        Public Property NaiiBureauCode() As String
            Get
                Return Me.m_NaiiBureauCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_NaiiBureauCode, value, "NaiiBureauCode", True)
            End Set
        End Property

        Public Property NissBureauCode() As String
            Get
                Return Me.m_NissBureauCode
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_NissBureauCode, value, "NissBureauCode", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter passes the value to SetFieldValue exactly as given. Blank text is only
        ''' replaced by Nothing while the object is being written.
        ''' </summary>
        Public Property UploadDscr() As String
            Get
                Return Me.m_UploadDscr
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_UploadDscr, value, "UploadDscr", True)
            End Set
        End Property

        Public Property ExcludeFromListview() As Boolean
            Get
                Return Me.m_ExcludeFromListview
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludeFromListview, value, "ExcludeFromListview", True)
            End Set
        End Property

        Public Property SameLimitAcrossRisks() As Boolean
            Get
                Return Me.m_SameLimitAcrossRisks
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_SameLimitAcrossRisks, value, "SameLimitAcrossRisks", True)
            End Set
        End Property

        Public Property IsClaimCoverage() As Boolean
            Get
                Return Me.m_IsClaimCoverage
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_IsClaimCoverage, value, "IsClaimCoverage", True)
            End Set
        End Property

        ''' <summary>
        ''' Sort order values are stored as given. This class does not check them for duplicates or
        ''' order across instances.
        ''' </summary>
        Public Property ClaimSortOrder() As Integer
            Get
                Return Me.m_ClaimSortOrder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimSortOrder, value, "ClaimSortOrder", True)
            End Set
        End Property

        Public Property AppraisalCoverage() As Boolean
            Get
                Return Me.m_AppraisalCoverage
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AppraisalCoverage, value, "AppraisalCoverage", True)
            End Set
        End Property

        Public Property AppraisalSortOrder() As Integer
            Get
                Return Me.m_AppraisalSortOrder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AppraisalSortOrder, value, "AppraisalSortOrder", True)
            End Set
        End Property

        Public Property AllowMultiples() As Boolean
            Get
                Return Me.m_AllowMultiples
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_AllowMultiples, value, "AllowMultiples", True)
            End Set
        End Property

        Public Property ExcludeFromCoveragePlans() As Boolean
            Get
                Return Me.m_ExcludeFromCoveragePlans
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludeFromCoveragePlans, value, "ExcludeFromCoveragePlans", True)
            End Set
        End Property

        Public Property ExcludeFromSummary() As Boolean
            Get
                Return Me.m_ExcludeFromSummary
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludeFromSummary, value, "ExcludeFromSummary", True)
            End Set
        End Property

#End Region

#Region " Class Methods "

        ''' <summary>
        ''' This runs before the object is written. Blank strings are set to Nothing so that
        ''' EmitDefaultValue False leaves them out of the payload instead of writing empty elements.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Whitespace-only text counts as blank. For example, a Caption of three spaces is
            ' written as absent, and after OnSerializedMethod the live object holds String.Empty,
            ' so the spaces are not kept.
            If String.IsNullOrWhiteSpace(Me.m_Caption) Then Me.m_Caption = Nothing
            ' A bureau code of " " is blank by IsNullOrWhiteSpace, so it is written as absent and
            ' ends up String.Empty on the live object.
            If String.IsNullOrWhiteSpace(Me.m_IsoBureauCode) Then Me.m_IsoBureauCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_AaisBureauCode) Then Me.m_AaisBureauCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NaiiBureauCode) Then Me.m_NaiiBureauCode = Nothing
            If String.IsNullOrWhiteSpace(Me.m_NissBureauCode) Then Me.m_NissBureauCode = Nothing
            ' Text that is not blank, including text with spaces around it, is not trimmed here
            ' and is written unchanged.
            If String.IsNullOrWhiteSpace(Me.m_UploadDscr) Then Me.m_UploadDscr = Nothing
            ' Empty dates are switched to their nothing state while the object is written.
            ' OnSerializedMethod switches them back.
            If Me.m_DefaultManualDate.IsEmpty Then Me.m_DefaultManualDate.SetToNothing()
            ' This tests IsEmpty, not IsNothing. An EffDate already in its nothing state is left
            ' alone here, and OnSerializedMethod then sets it to empty, so after writing it is
            ' empty on the live object.
            If Me.m_EffDate.IsEmpty Then Me.m_EffDate.SetToNothing()
            ' ExpDate follows the same two-step swap. It must be undone by OnSerializedMethod on
            ' the same instance.
            If Me.m_ExpDate.IsEmpty Then Me.m_ExpDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This runs on the same instance after writing and puts back String.Empty and empty dates,
        ''' so the live object does not keep the Nothing values set for the payload. If writing
        ''' throws after OnSerializingMethod, this method is not reached and those fields stay
        ''' Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' Each field handled here must match a line in OnSerializingMethod and
            ' OnDeserializedMethod. A new string or date field needs entries in all three methods,
            ' and strings also need one in the constructor.
            If Me.m_Caption Is Nothing Then Me.m_Caption = String.Empty
            ' Only Nothing is replaced. A field that kept real text during writing is not touched,
            ' and any field that was Nothing before writing also ends up as String.Empty.
            If Me.m_IsoBureauCode Is Nothing Then Me.m_IsoBureauCode = String.Empty
            If Me.m_AaisBureauCode Is Nothing Then Me.m_AaisBureauCode = String.Empty
            If Me.m_NaiiBureauCode Is Nothing Then Me.m_NaiiBureauCode = String.Empty
            If Me.m_NissBureauCode Is Nothing Then Me.m_NissBureauCode = String.Empty
            If Me.m_UploadDscr Is Nothing Then Me.m_UploadDscr = String.Empty
            ' The mirror of the IsEmpty check in OnSerializingMethod: a date put into the nothing
            ' state for writing is set back to empty.
            If Me.m_DefaultManualDate.IsNothing Then Me.m_DefaultManualDate.SetToEmpty()
            If Me.m_EffDate.IsNothing Then Me.m_EffDate.SetToEmpty()
            If Me.m_ExpDate.IsNothing Then Me.m_ExpDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members that were omitted from the payload are still Nothing after reading, because the
        ''' constructor did not run. They are reset here so a deserialized object looks the same as
        ''' a newly constructed one.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            ' An empty or whitespace Caption therefore arrives as String.Empty, never as the
            ' original whitespace.
            If Me.m_Caption Is Nothing Then Me.m_Caption = String.Empty
            ' Only Is Nothing is tested. A payload carrying an empty or whitespace IsoBureauCode
            ' element keeps that text as read; it is not turned into String.Empty.
            If Me.m_IsoBureauCode Is Nothing Then Me.m_IsoBureauCode = String.Empty
            If Me.m_AaisBureauCode Is Nothing Then Me.m_AaisBureauCode = String.Empty
            If Me.m_NaiiBureauCode Is Nothing Then Me.m_NaiiBureauCode = String.Empty
            If Me.m_NissBureauCode Is Nothing Then Me.m_NissBureauCode = String.Empty
            If Me.m_UploadDscr Is Nothing Then Me.m_UploadDscr = String.Empty
            ' A date read in its nothing state is set to empty here, so a deserialized date ends
            ' up in the same state as after OnSerializedMethod.
            If Me.m_DefaultManualDate.IsNothing Then Me.m_DefaultManualDate.SetToEmpty()
            If Me.m_EffDate.IsNothing Then Me.m_EffDate.SetToEmpty()
            ' The last of the nine fields reset here: the same six strings and three dates that
            ' OnSerializingMethod handles.
            If Me.m_ExpDate.IsNothing Then Me.m_ExpDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
