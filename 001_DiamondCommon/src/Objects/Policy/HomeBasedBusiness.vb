' Two persisted policy-detail records are defined here. The first is a home-based business unit
' keyed by policy, image, location and its own unit number, and it owns collections of coverages,
' additional interests and additional insureds. The second is a liability row that adds one more
' key column under that unit and carries limits, a premium and a single coverage. Attributes map
' each backing field to a table column and each collection to a link table, property setters hand
' changes to the inherited SetFieldValue, and getters lazily create missing key values and
' collections.
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Enums

Namespace Objects.Policy

    ''' <summary>
    ''' CGL delphi  : global.trex\...\POLDET_HOMEBASEDBUSINESS
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
    KnownType(GetType(AdditionalInterest)),
    DataLoader("Connection_Company", "HomeBasedBusiness"),
    DataTable("Connection_Company", "HomeBasedBusiness", "", New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num"}),
    Entity("HomeBasedBusinessNameLink", "HomeBasedBusinessAddressLink", "", "", False, True, True, True, True),
    KnownType(GetType(Coverage)),
    KnownType(GetType(AdditionalInterest)),
    KnownType(GetType(AdditionalInsured))> _
    Partial Public Class HomeBasedBusiness
        Inherits InsPolicyEntity
        Implements IPDetObjWithPackageUnitNum
        Implements IPDetObjWithSubCoverages

#Region " IPDetObjWithPackageUnit Methods "
        ''' <summary>
        ''' The returned name matches the DataMember name of m_HomeBasedBusinessNum and the change
        ''' name that UnitNum passes to SetFieldValue, not the property name UnitNum, so renaming
        ''' that member means changing this string as well.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "HomeBasedBusinessNum"
        End Function

        ''' <summary>
        ''' Mirrors the DataField column of m_HomeBasedBusinessNum, which is also the fourth column
        ''' of this class's DataTable key and of every link-table key below; the two must stay
        ''' identical.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "homebasedbusiness_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithPackageUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub
#End Region
#Region " IPDetObjWithCoverageCodeIds"
        'purposely not implementing IPdetObjWithCoverageCodeId because C0 HomeBasedBusiness has Coverages collections NOT CoverageCodeId
        Public Function GetCoverageCodeIds() As Integer()
            ' Reading Coverages rather than m_Coverages means an empty collection is created first
            ' when none exists, so the helper never receives Nothing.
            Return InsObjectBase.GenerateCoverageCodeIds(Me.Coverages)
        End Function
#End Region

#Region "CGL_HOMEBASEDBUSINESS"

        ''' <summary>
        ''' Last of the four key columns in the DataTable attribute. The constructor creates it, and
        ''' the getter re-creates it when needed, because DataContract deserialization does not run
        ''' constructors and this member may be absent from the data.
        ''' </summary>
        <DataField("homebasedbusiness_num"), DataMember(Name:="HomeBasedBusinessNum", EmitDefaultValue:=False)> Private m_HomeBasedBusinessNum As IdValue
        ''' <summary>
        ''' Exposed under the interface name UnitNum, while the change name handed to SetFieldValue
        ''' stays "HomeBasedBusinessNum", the DataMember name.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Lazy creation means callers always get an object, never Nothing, even on an
                ' instance filled by the serializer.
                If m_HomeBasedBusinessNum Is Nothing Then m_HomeBasedBusinessNum = New IdValue()
                Return m_HomeBasedBusinessNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_HomeBasedBusinessNum, Value, "HomeBasedBusinessNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Third key column; it ties the unit to its location and is repeated in every link-table
        ''' key declared below.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As IdValue
        ''' <summary>
        ''' Same lazy pattern as UnitNum: the getter never returns Nothing.
        ''' </summary>
        Public Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        <DataField("homebasedbusiness_display_num"), DataMember(Name:="HomeBasedBusinessDisplayNum", EmitDefaultValue:=False)> Private m_HomeBasedBusinessDisplayNum As Integer
        ''' <summary>
        ''' The change name passed to SetFieldValue is the DataMember name
        ''' "HomeBasedBusinessDisplayNum", not the property name DisplayNum.
        ''' </summary>
        Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_HomeBasedBusinessDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessDisplayNum, Value, "HomeBasedBusinessDisplayNum", True)
            End Set
        End Property

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Package level items that normal objects don't have
        ''' </summary>
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

        <DataField("classification_id"), DataMember(Name:="ClassificationId", EmitDefaultValue:=False)> Protected m_ClassificationId As Integer
        Public Property ClassificationId() As Integer
            Get
                Return m_ClassificationId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_ClassificationId, Value, "ClassificationId", True)
            End Set
        End Property

        <DataField("homebasedbusinessclasscode_id"), DataMember(Name:="HomeBasedBusinessClassCodeId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessClassCodeId As Integer
        Public Property HomeBasedBusinessClassCodeId() As Integer
            Get
                Return m_HomeBasedBusinessClassCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessClassCodeId, Value, "HomeBasedBusinessClassCodeId", True)
            End Set
        End Property

        <DataField("receipts"), DataMember(Name:="Receipts", EmitDefaultValue:=False)> Protected m_Receipts As Decimal
        Public Property Receipts() As Decimal
            Get
                Return m_Receipts
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Receipts, Value, "Receipts", True)
            End Set
        End Property

        <DataField("liability_premium"), DataMember(Name:="LiabilityPremium", EmitDefaultValue:=False)> Protected m_LiabilityPremium As Decimal
        Public Property LiabilityPremium() As Decimal
            Get
                Return m_LiabilityPremium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_LiabilityPremium, Value, "LiabilityPremium", True)
            End Set
        End Property

        <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(Of Decimal)(m_Premium, Value, "Premium", True)
            End Set
        End Property

        <DataField("homebasedbusinessbusinesslocationtype_id"), DataMember(Name:="HomeBasedBusinessBusinessLocationTypeId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessBusinessLocationTypeId As Integer
        Public Property HomeBasedBusinessBusinessLocationTypeId() As Integer
            Get
                Return m_HomeBasedBusinessBusinessLocationTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessBusinessLocationTypeId, Value, "HomeBasedBusinessBusinessLocationTypeId", True)
            End Set
        End Property

        <DataField("homebasedbusinessformofbusinesstype_id"), DataMember(Name:="HomeBasedBusinessFormOfBusinessTypeId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessFormOfBusinessTypeId As Integer
        Public Property HomeBasedBusinessFormOfBusinessTypeId() As Integer
            Get
                Return m_HomeBasedBusinessFormOfBusinessTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessFormOfBusinessTypeId, Value, "HomeBasedBusinessFormOfBusinessTypeId", True)
            End Set
        End Property

        <DataField("homebasedbusinessclassificationtype_id"), DataMember(Name:="HomeBasedBusinessClassificationTypeId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessClassificationTypeId As Integer
        Public Property HomeBasedBusinessClassificationTypeId() As Integer
            Get
                Return m_HomeBasedBusinessClassificationTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessClassificationTypeId, Value, "HomeBasedBusinessClassificationTypeId", True)
            End Set
        End Property

        <DataField("homebasedbusinesscoveragetype_id"), DataMember(Name:="HomeBasedBusinessCoverageTypeId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessCoverageTypeId As Integer
        Public Property HomeBasedBusinessCoverageTypeId() As Integer
            Get
                Return m_HomeBasedBusinessCoverageTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessCoverageTypeId, Value, "HomeBasedBusinessCoverageTypeId", True)
            End Set
        End Property

        <DataField("numberofpeople"), DataMember(Name:="NumberOfPeople", EmitDefaultValue:=False)> Protected m_NumberOfPeople As Integer
        Public Property NumberOfPeople() As Integer
            Get
                Return m_NumberOfPeople
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_NumberOfPeople, Value, "NumberOfPeople", True)
            End Set
        End Property

        <DataField("subclassification_id"), DataMember(Name:="SubClassificationId", EmitDefaultValue:=False)> Protected m_SubClassificationId As Integer
        Public Property SubClassificationId() As Integer
            Get
                Return m_SubClassificationId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_SubClassificationId, Value, "SubClassificationId", True)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the IdValue fields, this InsDateTime field has no lazy getter or initializer. The
        ''' serialization callbacks at the end of the class switch its empty state to its nothing
        ''' state and back.
        ''' </summary>
        <DataField("business_started_date"), DataMember(Name:="BusinessStartedDate", EmitDefaultValue:=False)> Protected m_BusinessStartedDate As InsDateTime
        Public Property BusinessStartedDate() As InsDateTime
            Get
                Return m_BusinessStartedDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_BusinessStartedDate, Value, "BusinessStartedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The link key is this class's key (policy_id, policyimage_num, location_num,
        ''' homebasedbusiness_num) plus coverage_num. The second array lists the extra columns
        ''' stored on each link row, here including coveragecode_id and packagepart_num.
        ''' </summary>
        <CoverageExposure(CoverageExposureID.homeBasedBusiness),
        LinkTable("HomeBasedBusinessCoverageLink",
        New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num", "coverage_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "coveragecode_id", "last_modified_date"})>
        Public Property Coverages() As InsCollection(Of Coverage) Implements IPDetObjWithSubCoverages.Coverages
            Get
                ' The first read creates an empty collection, so code that loops over Coverages
                ' needs no null check.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                ' Unlike the scalar setters, the three collection setters pass False as the last
                ' SetFieldValue argument.
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' The key is the unit key plus additionalinterest_num. The extra columns are those of the
        ''' coverage link except coveragecode_id.
        ''' </summary>
        <LinkTable("HomeBasedBusinessAdditionalInterestLink",
        New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num", "additionalinterest_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        ''' <summary>
        ''' This link table has the same key and extra-column layout as the additional-interest
        ''' link, with additionalinsured_num as its last key column.
        ''' </summary>
        <LinkTable("HomeBasedBusinessAdditionalInsuredLink",
        New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num", "additionalinsured_num"},
        New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property AdditionalInsureds() As InsCollection(Of AdditionalInsured)
            Get
                If m_AdditionalInsureds Is Nothing Then m_AdditionalInsureds = New InsCollection(Of AdditionalInsured)
                Return m_AdditionalInsureds
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInsured))
                SetFieldValue(Of InsCollection(Of AdditionalInsured))(m_AdditionalInsureds, value, "AdditionalInsureds", False)
            End Set
        End Property

#Region "Children"
        ''' <summary>
        ''' This field is excluded from serialization and is not a DataMember, so it is Nothing
        ''' after deserialization and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of HomeBasedBusiness)
        ''' <summary>
        ''' These three collection fields are DataMembers but carry no DataField column. Their
        ''' storage rows are described instead by the LinkTable attributes on the properties above.
        ''' </summary>
        <DataMember(Name:="AdditionalInsureds", EmitDefaultValue:=False)>
        Protected m_AdditionalInsureds As InsCollection(Of AdditionalInsured)
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        ''' <summary>
        ''' The child list is built once per instance. It wraps the base class's Children, then
        ''' registers each collection by name with a getter and a setter lambda. The lambdas go
        ''' through the public properties, so reads get the lazily created collections and writes
        ''' pass through SetFieldValue. A new child collection property must also be registered here
        ''' to be reachable through Children.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of HomeBasedBusiness)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInsured))("AdditionalInsureds", Function(x) x.AdditionalInsureds, Sub(x, y) x.AdditionalInsureds = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region
#End Region

#Region " Constructors "
        ''' <summary>
        ''' The constructor creates only the unit key. LocationNum, PackageUnitNum and the
        ''' collections are created by their getters on first read.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_HomeBasedBusinessNum = New IdValue
        End Sub
#End Region

#Region " Serialization "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Before writing, an empty start date is switched to its nothing state.
            ' OnSerializedMethod switches it back afterwards, so the live object ends up as it
            ' was.
            If m_BusinessStartedDate.IsEmpty Then m_BusinessStartedDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Restores the empty state on the object just written, undoing the change made in
            ' OnSerializingMethod.
            If m_BusinessStartedDate.IsNothing Then m_BusinessStartedDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A date that arrives in its nothing state is turned into the empty state. This
            ' matches what an in-memory instance holds after serializing.
            If m_BusinessStartedDate.IsNothing Then m_BusinessStartedDate.SetToEmpty()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Reins. Liability
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), Serializable(),
    DataTable("Connection_Company", "HomeBasedBusinessLiability", "", New String() {"policy_id", "policyimage_num", "location_num", "homebasedbusiness_num", "homebasedbusinessliability_num"})>
    Public Class HomeBasedBusinessLiability
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum
        Implements IPDetObjWithDisplayNum

#Region " CGL_HOMEBASEDBUSINESSLIABILITY "
        ''' <summary>
        ''' The DataMember name "additional_limit" differs in style from the other names, and
        ''' serialized data uses that exact spelling.
        ''' </summary>
        <DataField("additional_limit"), DataMember(Name:="additional_limit", EmitDefaultValue:=False)> Protected m_AdditionalLimit As Decimal
        Public Property AdditionalLimit() As Decimal
            Get
                Return m_AdditionalLimit
            End Get
            Set(ByVal Value As Decimal)
                ' Setters in this class compare first, so SetFieldValue runs only on an actual
                ' change. For example, assigning 0 when the limit is already 0 makes no call.
                If Value <> m_AdditionalLimit Then
                    SetFieldValue(Of Decimal)(m_AdditionalLimit, Value, "AdditionalLimit", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' The initializer gives new instances String.Empty. DataContract deserialization skips
        ''' field initializers, which is why OnDeserializedMethod puts String.Empty back.
        ''' </summary>
        <DataField("calc"), DataMember(Name:="Calculation", EmitDefaultValue:=False)> Protected m_Calculation As String = String.Empty
        Public Property Calculation() As String
            Get
                Return m_Calculation
            End Get
            Set(ByVal Value As String)
                ' VB's <> treats Nothing and "" as equal. Without the second test, setting "" over
                ' a Nothing field would skip SetFieldValue and leave Nothing in place. Conversely,
                ' assigning Nothing when the field holds "" makes no call, because the field is
                ' not Nothing and the comparison finds them equal.
                If Value <> m_Calculation OrElse m_Calculation Is Nothing Then
                    SetFieldValue(Of String)(m_Calculation, Value, "Calculation", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' The change name passed to SetFieldValue is the DataMember name, not DisplayNum. Unlike
        ''' its neighbours, this setter calls SetFieldValue without first comparing values.
        ''' </summary>
        <DataField("homebasedbusinessliability_display_num"), DataMember(Name:="HomeBasedBusinessLiabilityDisplayNum", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessLiabilityDisplayNum As Integer
        Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_HomeBasedBusinessLiabilityDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_HomeBasedBusinessLiabilityDisplayNum, Value, "HomeBasedBusinessLiabilityDisplayNum", True)
            End Set
        End Property

        <DataField("homebasedbusinessoption_id"), DataMember(Name:="HomeBasedBusinessOptionId", EmitDefaultValue:=False)> Protected m_HomeBasedBusinessOptionId As Integer
        Public Property HomeBasedBusinessOptionId() As Integer
            Get
                Return m_HomeBasedBusinessOptionId
            End Get
            Set(ByVal Value As Integer)
                If Value <> m_HomeBasedBusinessOptionId Then
                    SetFieldValue(Of Integer)(m_HomeBasedBusinessOptionId, Value, "HomeBasedBusinessOptionId", True)
                End If
            End Set
        End Property

        <DataField("included_limit"), DataMember(Name:="IncludedLimit", EmitDefaultValue:=False)> Protected m_IncludedLimit As Decimal
        Public Property IncludedLimit() As Decimal
            Get
                Return m_IncludedLimit
            End Get
            Set(ByVal Value As Decimal)
                If Value <> m_IncludedLimit Then
                    SetFieldValue(Of Decimal)(m_IncludedLimit, Value, "IncludedLimit", True)
                End If
            End Set
        End Property

        <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                If Value <> m_Premium Then
                    SetFieldValue(Of Decimal)(m_Premium, Value, "Premium", True)
                End If
            End Set
        End Property

        <DataField("total_limit"), DataMember(Name:="TotalLimit", EmitDefaultValue:=False)> Protected m_TotalLimit As Decimal
        Public Property TotalLimit() As Decimal
            Get
                Return m_TotalLimit
            End Get
            Set(ByVal Value As Decimal)
                If Value <> m_TotalLimit Then
                    SetFieldValue(Of Decimal)(m_TotalLimit, Value, "TotalLimit", True)
                End If
            End Set
        End Property

        ''' <summary>
        ''' The parent unit's number. Together with location_num it links this row to its
        ''' HomeBasedBusiness, and the table key then adds homebasedbusinessliability_num.
        ''' </summary>
        <DataField("homebasedbusiness_num"), DataMember(Name:="HomeBasedBusinessNum", EmitDefaultValue:=False)> Private m_HomeBasedBusinessNum As IdValue
        Public Property HomeBasedBusinessNum() As IdValue
            Get
                If m_HomeBasedBusinessNum Is Nothing Then m_HomeBasedBusinessNum = New IdValue()
                Return m_HomeBasedBusinessNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_HomeBasedBusinessNum, Value, "HomeBasedBusinessNum", True)
            End Set
        End Property

        ''' <summary>
        ''' This row's own number, the last of the five DataTable key columns and the column named
        ''' by ParentUnitNumFieldName. The constructor creates it, and the getter re-creates it if
        ''' deserialization left it unset.
        ''' </summary>
        <DataField("homebasedbusinessliability_num"), DataMember(Name:="HomeBasedBusinessLiabilityNum", EmitDefaultValue:=False)> Private m_HomeBasedBusinessLiabilityNum As IdValue
        Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                If m_HomeBasedBusinessLiabilityNum Is Nothing Then m_HomeBasedBusinessLiabilityNum = New IdValue()
                Return m_HomeBasedBusinessLiabilityNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_HomeBasedBusinessLiabilityNum, Value, "HomeBasedBusinessLiabilityNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Here the coverage code is stored as a plain column, whereas the parent unit keeps
        ''' coverage codes only inside its Coverages collection.
        ''' </summary>
        <DataField("coveragecode_id"), DataMember(Name:="CoverageCodeID", EmitDefaultValue:=False)> Protected m_coveragecode_id As Integer
        Public Property CoverageCodeId() As Integer
            Get
                Return m_coveragecode_id
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(Of Integer)(m_coveragecode_id, Value, "CoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Lazy like the other key fields, so this value is never Nothing when read.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As IdValue
        Public Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(Of IdValue)(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Coverage for the CGL detail limit, deductible, etc.
        ''' </summary>
        <DataMember(Name:="Coverage", EmitDefaultValue:=False)> Protected m_Coverage As Coverage
        ''' <summary>
        ''' There is no lazy creation here, so this getter returns Nothing until a coverage is
        ''' assigned. The field has no DataField and is reached as a child through Children.
        ''' </summary>
        Public Property Coverage() As Coverage
            Get
                Return m_Coverage
            End Get
            Set(ByVal value As Coverage)
                SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
            End Set
        End Property

#Region "Children"
        <NonSerialized> Private m_Children As Children(Of HomeBasedBusinessLiability)
        ''' <summary>
        ''' Built the same way as the parent's Children, but with one entry for the single Coverage
        ''' object. The getter and setter lambdas go through the Coverage property.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Common.Objects.Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of HomeBasedBusinessLiability)(MyBase.Children)
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region
#End Region

#Region " IPDetObjWithPackageUnit Methods "
        ''' <summary>
        ''' Matches the DataMember name of m_HomeBasedBusinessLiabilityNum and the change name that
        ''' UnitNum passes to SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "HomeBasedBusinessLiabilityNum"
        End Function

        ''' <summary>
        ''' Matches the DataField of m_HomeBasedBusinessLiabilityNum and the last column of this
        ''' class's DataTable key.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "homebasedbusinessliability_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub
#End Region

#Region " Serialization "
        ''' <summary>
        ''' Blank or whitespace-only text becomes Nothing before writing, and with
        ''' EmitDefaultValue:=False a Nothing string is left out of the output. For example, "  " is
        ''' written as no element, and OnSerializedMethod then sets the field to "". Serializing
        ''' therefore changes "  " to "" on the live object.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Undoes the step above for the object just written, replacing Nothing with
            ' String.Empty so readers of Calculation keep getting a string.
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' An absent or null calculation in incoming data leaves the field Nothing, since the
            ' initializer did not run. This restores the String.Empty that a newly constructed
            ' instance would have.
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
        End Sub
#End Region

#Region " Constructor "
        Public Sub New()
            MyBase.New()
            ' Only the liability number is created here. HomeBasedBusinessNum and LocationNum are
            ' filled on the first read of their properties.
            m_HomeBasedBusinessLiabilityNum = New IdValue
        End Sub
#End Region

    End Class

End Namespace
