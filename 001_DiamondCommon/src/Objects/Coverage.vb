' Holds one coverage record of a policy image: codes, limit and deductible ids, dates, amounts,
' flags and child objects. Fields are mapped to columns through DataField attributes and to a data
' contract through DataMember attributes. Every property setter stores through the inherited
' SetFieldValue with the field, the new value and a name; scalar setters pass True as the last
' argument, while child objects and collections pass False. Children exposes the child objects and
' collections by name, added to the base class's list. PremiumValue answers the manual premium
' from CoverageDetail. The serialization callbacks keep strings non-null and dates empty in memory
' while letting blank values drop out of serialized output.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Limit
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Interfaces

Namespace Objects

    ''' <summary>
    ''' Represents a Coverage (Coverage tab of a policy/submission)
    ''' </summary>
    <Serializable>
    <KnownType(GetType(AdditionalInterest))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "Coverage", "", {"policy_id", "policyimage_num", "coverage_num"})>
    Public Class Coverage
        Inherits PremiumAndLimitBearingObject
        Implements IPDetObjWithDisplayNum, IPDetObjWithAddedDeletedImageNum, IHasRatingVersion

        ''' <summary>
        ''' Sets the in-memory rule the serialization callbacks restore: the three strings start as
        ''' String.Empty, never Nothing. Data contract deserialization builds the object without
        ''' running this constructor or the field initializer of m_CoverageNum, so
        ''' OnDeserializedMethod repeats the string defaults and the interface UnitNum getter guards
        ''' against a Nothing coverage number.
        ''' </summary>
        Public Sub New()
            'these properties cannot be null
            m_CoverageCode = String.Empty
            m_Calc = String.Empty
            m_Description = String.Empty
            m_IsCreatedForDefaultInfo = False
            m_MissingInfoType = 0

            'these collections are NOT initialized because if you do Coverage.AdditionalInterests.IsLoaded,
            'we want it to return false unless it was explicitly loaded
            m_AdditionalInterests = Nothing
        End Sub

        ''' <summary>
        ''' Returns the name that matches both the DataMember name of m_CoverageNum and the name the
        ''' interface UnitNum setter passes to SetFieldValue; keep the three strings equal when
        ''' renaming.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumPropertyName
            '(this method is to satisfy an interface)
            Return "CoverageNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column of m_CoverageNum, which is also the third key column in the
        ''' class's DataTable attribute; keep them identical.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithDisplayNum.ParentUnitNumFieldName
            '(this method is to satisfy an interface)
            Return "coverage_num"
        End Function

        ''' <summary>
        ''' Explicit interface member: IObjWithUnitNum.UnitNum is backed by m_CoverageNum (column
        ''' coverage_num), not by the public Integer UnitNum property (column unit_num). It is
        ''' Private, so it is reached only through the interface.
        ''' </summary>
        Private Property IObjWithUnitNum_UnitNum As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                ' A Nothing field is replaced by a new IdValue and kept, so this getter never
                ' returns Nothing, even after the setter stored Nothing.
                If m_CoverageNum Is Nothing Then m_CoverageNum = New IdValue
                Return m_CoverageNum
            End Get
            Set(ByVal value As IdValue)
                ' Stored under the name CoverageNum, the same string ParentUnitNumPropertyName
                ' returns.
                SetFieldValue(m_CoverageNum, value, "CoverageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike most scalar fields, m_CoverageCode has no DataField attribute, so the code
        ''' travels in the data contract but maps to no column here.
        ''' </summary>
        Public Property CoverageCode As String
            Get
                Return m_CoverageCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CoverageCode, value, "CoverageCode", True)
            End Set
        End Property

        Public Property UnitNum As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property EffectiveDate As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property

        Public Property ExpirationDate As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The property is spelled CoverageCodeId and passes that spelling to SetFieldValue, while
        ''' the serialized DataMember name of its field is CoverageCodeID.
        ''' </summary>
        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeID
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeID, value, "CoverageCodeId", True)
            End Set
        End Property

        Public Property SubCoverageCodeId As Integer
            Get
                Return m_SubCoverageCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SubCoverageCodeId, value, "SubCoverageCodeId", True)
            End Set
        End Property

        Public Property CoverageLimitId As Integer
            Get
                Return m_CoverageLimitId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageLimitId, value, "CoverageLimitId", True)
            End Set
        End Property

        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        ''' <summary>
        ''' Bracketed because ReadOnly is a Visual Basic keyword. It is a stored flag (column
        ''' read_only); no setter in this class checks it before changing a value.
        ''' </summary>
        Public Property [ReadOnly] As Boolean
            Get
                Return m_ReadOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ReadOnly, value, "ReadOnly", True)
            End Set
        End Property

        Public Property ManualDate As InsDateTime
            Get
                Return m_ManualDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ManualDate, value, "ManualDate", True)
            End Set
        End Property

        Public Property ApplyToWrittenPremium As Boolean
            Get
                Return m_ApplyToWrittenPremium
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ApplyToWrittenPremium, value, "ApplyToWrittenPremium", True)
            End Set
        End Property

        Public Property ScheduledItems As Integer
            Get
                Return m_ScheduledItems
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ScheduledItems, value, "ScheduledItems", True)
            End Set
        End Property

        Public Property Exposure As Integer
            Get
                Return m_Exposure
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Exposure, value, "Exposure", True)
            End Set
        End Property

        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property OriginalCost As Decimal
            Get
                Return m_OriginalCost
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_OriginalCost, value, "OriginalCost", True)
            End Set
        End Property

        ''' <summary>
        ''' OriginalPremium, like CappingFactor below, has a DataMember but no DataField, so it is
        ''' carried only in the data contract.
        ''' </summary>
        Public Property OriginalPremium As Decimal
            Get
                Return m_OriginalPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_OriginalPremium, value, "OriginalPremium", True)
            End Set
        End Property

        Public Property CappingFactor As Decimal
            Get
                Return m_CappingFactor
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CappingFactor, value, "CappingFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' DisplayNum is kept in m_SequenceNum and reported to SetFieldValue as SequenceNum, so
        ''' SetFieldValue, the data contract and the sequence_num column all see SequenceNum rather
        ''' than DisplayNum.
        ''' </summary>
        Public Overloads Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_SequenceNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SequenceNum, value, "SequenceNum", True)
            End Set
        End Property

        Public Property OverrideFullyEarned As Boolean
            Get
                Return m_OverrideFullyEarned
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OverrideFullyEarned, value, "OverrideFullyEarned", True)
            End Set
        End Property

        Public Property DeductibleId As Integer
            Get
                Return m_DeductibleId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeductibleId, value, "DeductibleId", True)
            End Set
        End Property

        ''' <summary>
        ''' The last argument is False here, as for every child object or collection property in
        ''' this class, while every scalar setter passes True.
        ''' </summary>
        Public Property CoverageDetail As CoverageDetail
            Get
                Return m_CoverageDetail
            End Get
            Set(ByVal value As CoverageDetail)
                SetFieldValue(m_CoverageDetail, value, "CoverageDetail", False)
            End Set
        End Property

        ''' <summary>
        ''' No DataField attribute: scheduled text items travel in the data contract and are listed
        ''' in Children under the name ScheduledText.
        ''' </summary>
        <DataMember(Name:="ScheduledTextCollection", EmitDefaultValue:=False)>
        Protected m_ScheduledTextCollection As InsCollection(Of ScheduledText)

        Public Property ScheduledTextCollection As InsCollection(Of ScheduledText)
            Get
                ' Returned as is, possibly Nothing; unlike AdditionalInterests there is no lazy
                ' creation.
                Return m_ScheduledTextCollection
            End Get
            Set(ByVal value As InsCollection(Of ScheduledText))
                SetFieldValue(m_ScheduledTextCollection, value, "ScheduledTextCollection", False)
            End Set
        End Property

        ''' <summary>
        ''' Like the scheduled text collection, this has no DataField and is listed in Children
        ''' under the shorter name CoverageAdditionalInfo.
        ''' </summary>
        <DataMember(Name:="CoverageAdditionalInfoCollection", EmitDefaultValue:=False)>
        Protected m_CoverageAdditionalInfoCollection As InsCollection(Of CoverageAdditionalInfo)

        Public Property CoverageAdditionalInfoCollection As InsCollection(Of CoverageAdditionalInfo)
            Get
                Return m_CoverageAdditionalInfoCollection
            End Get
            Set(ByVal value As InsCollection(Of CoverageAdditionalInfo))
                SetFieldValue(m_CoverageAdditionalInfoCollection, value, "CoverageAdditionalInfoCollection", False)
            End Set
        End Property

        Public Property ASLId As Integer
            Get
                Return m_ASLId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ASLId, value, "ASLId", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The LinkTable attribute names the table linking this coverage to its classification
        ''' code, its four key columns and the extra columns it carries; packagepart_num appears
        ''' here but not in the AdditionalInterests link.
        ''' </summary>
        <LinkTable("ClassificationCodeCoverageLink",
                   {"policy_id", "policyimage_num", "classificationcode_num", "coverage_num"},
                   {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property ClassificationCode As ClassificationCode
            Get
                Return m_ClassificationCode
            End Get
            Set(ByVal value As ClassificationCode)
                SetFieldValue(m_ClassificationCode, value, "ClassificationCode", False)
            End Set
        End Property

        ''' <summary>
        ''' IsCreatedForDefaultInfo and MissingInfoType have no DataField; they live only in memory
        ''' and the data contract, and the constructor sets False and 0.
        ''' </summary>
        Public Property IsCreatedForDefaultInfo As Boolean
            Get
                Return m_IsCreatedForDefaultInfo
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IsCreatedForDefaultInfo, value, "IsCreatedForDefaultInfo", True)
            End Set
        End Property

        Public Property MissingInfoType As Integer
            Get
                Return m_MissingInfoType
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MissingInfoType, value, "MissingInfoType", True)
            End Set
        End Property

        ''' <summary>
        ''' KnownType(AdditionalInterest) on the class lets the data contract serializer accept
        ''' AdditionalInterest items in this collection.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)

        ''' <summary>
        ''' Key columns pair this coverage's policy, image and coverage number with the additional
        ''' interest number; the second list names the extra columns the link row carries.
        ''' </summary>
        <LinkTable("CoverageAdditionalInterestLink",
                    {"policy_id", "policyimage_num", "coverage_num", "additionalinterest_num"},
                    {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        Public Overloads Property AdditionalInterests As InsCollection(Of AdditionalInterest)
            Get
                ' Reading this property creates and keeps an empty collection, so after any read,
                ' including the AdditionalInterests getter delegate in Children,
                ' m_AdditionalInterests is no longer Nothing. Code that needs to know whether the
                ' collection was ever set has to test the field before any read.
                If m_AdditionalInterests Is Nothing Then
                    m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                End If

                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                ' Storing Nothing is allowed, but the next read replaces it with a new empty
                ' collection.
                SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        Public Property CoverageRatingVersion As CoverageRatingVersion Implements IHasRatingVersion.CoverageRatingVersion
            Get
                Return m_CoverageRatingVersion
            End Get
            Set(ByVal value As CoverageRatingVersion)
                SetFieldValue(m_CoverageRatingVersion, value, "CoverageRatingVersion", False)
            End Set
        End Property

        ''' <summary>
        ''' AddedImageNum and DeletedImageNum map to added_policyimage_num and
        ''' deleted_policyimage_num, beside the policyimage_num key column.
        ''' </summary>
        Public Property AddedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        Public Property MajorPerilId As Integer
            Get
                Return m_MajorPerilId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MajorPerilId, value, "MajorPerilId", True)
            End Set
        End Property

        ''' <summary>
        ''' Guid is a value type, so an unset identifier is Guid.Empty, which
        ''' EmitDefaultValue:=False leaves out of serialized output.
        ''' </summary>
        Public Property PackageSyncIdentifier As Guid
            Get
                Return m_PackageSyncIdentifier
            End Get
            Set(value As Guid)
                SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
            End Set
        End Property

        '----------------------------------------------------------------------------------

        Public Overrides ReadOnly Property Children As Children
            Get
                ' Built once per instance on first read and then reused. m_Children is
                ' NonSerialized and has no DataMember, so a serialized copy starts without it and
                ' rebuilds it here.
                If m_Children Is Nothing Then
                    ' Wraps the base class's Children so the inherited entries stay and the six
                    ' entries below are added to them.
                    m_Children = New Children(Of Coverage)(MyBase.Children)
                    ' Each entry pairs a name with a getter and a setter delegate on Coverage; the
                    ' setters go through the public properties and so through SetFieldValue.
                    m_Children.Add("CoverageDetail", Function(x) x.CoverageDetail, Sub(x, y) x.CoverageDetail = y)
                    m_Children.Add("CoverageRatingVersion", Function(x) x.CoverageRatingVersion, Sub(x, y) x.CoverageRatingVersion = y)
                    ' The getter delegate goes through the AdditionalInterests property, so
                    ' reading this child through Children creates an empty collection when none is
                    ' set.
                    m_Children.Add("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    ' The names ScheduledText and CoverageAdditionalInfo differ from their
                    ' property names; lookups by name must use these strings.
                    m_Children.Add("ScheduledText", Function(x) x.ScheduledTextCollection, Sub(x, y) x.ScheduledTextCollection = y)
                    m_Children.Add("CoverageAdditionalInfo", Function(x) x.CoverageAdditionalInfoCollection, Sub(x, y) x.CoverageAdditionalInfoCollection = y)
                    m_Children.Add("ClassificationCode", Function(x) x.ClassificationCode, Sub(x, y) x.ClassificationCode = y)
                End If

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Produces one line of seven label(value) pairs, for example CoverageCodeId(12),
        ''' CoverageLimitId(3), Checkbox(True), and so on. Only the two ids are declared in this
        ''' class; the checkbox, manual limit and full-term premium values are inherited.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return $"CoverageCodeId({CoverageCodeId}), CoverageLimitId({CoverageLimitId}), Checkbox({Checkbox}), Included({ManualLimitIncluded}), " &
                   $"Increased({ManualLimitIncreased}), Total({ManualLimitAmount}), FullTerm({FullTermPremium})"
        End Function

        Public Overrides Property PremiumValue(premType As PremiumType) As Decimal
            Get
                ' Manual premium is read from CoverageDetail.ManualPremium, and is 0 when there is
                ' no CoverageDetail; every other PremiumType goes to MyBase.PremiumValue. Example:
                ' with CoverageDetail.ManualPremium = 150, writing 200 for manual_premium stores
                ' it in the base class, and reading manual_premium back still gives 150.
                If premType = PremiumType.manual_premium Then
                    If CoverageDetail IsNot Nothing Then
                        Return CoverageDetail.ManualPremium
                    Else
                        Return 0
                    End If
                Else
                    Return MyBase.PremiumValue(premType)
                End If
            End Get
            Set(value As Decimal)
                ' Writes of every premium type, the manual one too, go to the base class.
                MyBase.PremiumValue(premType) = value
            End Set
        End Property

#Region "Private Fields"

        ''' <summary>
        ''' The only field with an inline initializer; coverage_num together with policy_id and
        ''' policyimage_num forms the key in the class's DataTable attribute.
        ''' </summary>
        <DataField("coverage_num")>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Protected m_CoverageNum As IdValue = New IdValue

        ''' <summary>
        ''' Kept non-null in memory by the constructor and the serialization callbacks, though it
        ''' may be Nothing while serialization runs.
        ''' </summary>
        <DataMember(Name:="CoverageCode", EmitDefaultValue:=False)>
        Protected m_CoverageCode As String

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Integer

        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        <DataField("exp_date")>
        <DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
        Protected m_ExpirationDate As InsDateTime

        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeID", EmitDefaultValue:=False)>
        Protected m_CoverageCodeID As Integer

        <DataField("subcoveragecode_id")>
        <DataMember(Name:="SubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_SubCoverageCodeId As Integer

        <DataField("coveragelimit_id")>
        <DataMember(Name:="CoverageLimitId", EmitDefaultValue:=False)>
        Protected m_CoverageLimitId As Integer

        <DataField("calc")>
        <DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String

        <DataField("read_only")>
        <DataMember(Name:="ReadOnly", EmitDefaultValue:=False)>
        Protected m_ReadOnly As Boolean

        <DataField("manualdate")>
        <DataMember(Name:="ManualDate", EmitDefaultValue:=False)>
        Protected m_ManualDate As InsDateTime

        <DataField("apply_to_written_premium")>
        <DataMember(Name:="ApplyToWrittenPremium", EmitDefaultValue:=False)>
        Protected m_ApplyToWrittenPremium As Boolean

        <DataField("scheduleditems")>
        <DataMember(Name:="ScheduledItems", EmitDefaultValue:=False)>
        Protected m_ScheduledItems As Integer

        <DataField("exposure")>
        <DataMember(Name:="Exposure", EmitDefaultValue:=False)>
        Protected m_Exposure As Integer

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("original_cost")>
        <DataMember(Name:="OriginalCost", EmitDefaultValue:=False)>
        Protected m_OriginalCost As Decimal

        <DataMember(Name:="OriginalPremium", EmitDefaultValue:=False)>
        Protected m_OriginalPremium As Decimal

        <DataMember(Name:="CappingFactor", EmitDefaultValue:=False)>
        Protected m_CappingFactor As Decimal

        <DataField("sequence_num")>
        <DataMember(Name:="SequenceNum", EmitDefaultValue:=False)>
        Protected m_SequenceNum As Integer

        <DataField("override_fully_earned")>
        <DataMember(Name:="OverrideFullyEarned", EmitDefaultValue:=False)>
        Protected m_OverrideFullyEarned As Boolean

        <DataField("deductible_id")>
        <DataMember(Name:="DeductibleId", EmitDefaultValue:=False)>
        Protected m_DeductibleId As Integer

        ''' <summary>
        ''' CoverageDetail, ClassificationCode and CoverageRatingVersion have DataMember but no
        ''' DataField, so they reach storage only as children, not as columns of this row.
        ''' </summary>
        <DataMember(Name:="CoverageDetail", EmitDefaultValue:=False)>
        Protected m_CoverageDetail As CoverageDetail

        <DataField("asl_id")>
        <DataMember(Name:="ASLId", EmitDefaultValue:=False)>
        Protected m_ASLId As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataMember(Name:="ClassificationCode", EmitDefaultValue:=False)>
        Protected m_ClassificationCode As ClassificationCode

        <DataMember(Name:="IsCreatedForDefaultInfo", EmitDefaultValue:=False)>
        Protected m_IsCreatedForDefaultInfo As Boolean

        <DataMember(Name:="MissingInfoType", EmitDefaultValue:=False)>
        Protected m_MissingInfoType As Integer

        <DataMember(Name:="CoverageRatingVersion", EmitDefaultValue:=False)>
        Protected m_CoverageRatingVersion As CoverageRatingVersion

        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer

        <DataField("majorperil_id")>
        <DataMember(Name:="MajorPerilId", EmitDefaultValue:=False)>
        Protected m_MajorPerilId As Integer

        <DataField("Package_Sync_Identifier")>
        <DataMember(Name:="PackageSyncIdentifier", EmitDefaultValue:=False)>
        Protected m_PackageSyncIdentifier As Guid

        ''' <summary>
        ''' NonSerialized keeps it out of binary serialization, and without a DataMember it is not
        ''' in the data contract either; Children rebuilds it on demand.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of Coverage)

#End Region

#Region "Serialization callbacks"

        ''' <summary>
        ''' Runs just before serialization: whitespace-only strings become Nothing, so
        ''' EmitDefaultValue:=False leaves them out of the output, and empty dates are moved to
        ''' their nothing state.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_CoverageCode) Then m_CoverageCode = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            ' IsEmpty and IsNothing are two distinct InsDateTime states; this callback moves dates
            ' from empty to nothing, and the two callbacks below move them back.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_ManualDate.IsEmpty Then m_ManualDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after serialization and undoes OnSerializingMethod, so the live object again holds
        ''' non-null strings and empty dates. Whitespace is not restored: a Description of three
        ''' spaces is String.Empty afterwards.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_ManualDate.IsNothing Then m_ManualDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members omitted from the input arrive as Nothing and the constructor does not run, so
        ''' this gives the strings the same String.Empty default the constructor sets and turns
        ''' nothing-state dates back to empty, as OnSerializedMethod does.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_CoverageCode Is Nothing Then m_CoverageCode = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_ManualDate.IsNothing Then m_ManualDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
