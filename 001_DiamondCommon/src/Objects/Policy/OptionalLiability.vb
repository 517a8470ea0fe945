' Two policy-detail row objects are defined here, OptionalLiability and OptionalProperty, each
' keyed by policy, image, location and its own unit number and each able to carry one linked
' Coverage. Every persisted field is tagged twice: DataField gives the database column and
' DataMember gives the data-contract name, and each property setter passes that same contract name
' to the inherited SetFieldValue. Children is built lazily on first access and registers the child
' objects through getter and setter lambdas, so child handling goes through those property
' accessors. Id-typed properties create an empty IdValue on first read, so their getters never
' return Nothing. Serialization callbacks turn blank strings into Nothing before writing and back
' into String.Empty after writing or reading.
Option Strict On
Option Explicit On

Imports System.Xml.Serialization
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy

Namespace Objects.Policy
    ''' <summary>
    ''' The DataTable key list names four columns, but only location_num and optionalliability_num
    ''' are declared as fields in this class. The Coverage attribute and the LinkTable attribute on
    ''' the Coverage property both name OptionalLiabilityCoverageLink, so renaming the link table
    ''' means changing both. Unlike OptionalProperty below, this class inherits InsPolicyEntity and
    ''' also implements the added/deleted image number interface.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataLoader("Connection_Personal_Farm", "OptionalLiability"), _
    DataTable("Connection_Personal_Farm", "OptionalLiability", "", New String() {"policy_id", "policyimage_num", "location_num", "optionalliability_num"}), _
    Entity("OptionalLiabilityNameLink", "OptionalLiabilityAddressLink", "", "", False, True, True, True, True), _
    Coverage("OptionalLiabilityCoverageLink", True)>
    Public Class OptionalLiability
        Inherits InsPolicyEntity
        Implements Interfaces.IPDetObjWithCoverage
        Implements Interfaces.IPDetObjWithPackageUnitNum
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum

#Region " Data Elements "
        ''' <summary>
        ''' Unit number of this row and the last key column. It is read and written only through
        ''' UnitNum, and ParentUnitNumPropertyName and ParentUnitNumFieldName return this field's
        ''' DataMember name and DataField name as plain strings.
        ''' </summary>
        <DataField("optionalliability_num"), DataMember(Name:="OptionalLiabilityNum", IsRequired:=False, EmitDefaultValue:=False)> Private m_OptionalLiabilityNum As IdValue

        'This field value is part of primary key. Database defaults *ChangePolicyNewLocationNumber* preference to 99 for 
        '*ChangePolicyNewLocationAtImage* preference after which location numbers are incremented by one.
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Exposed as DisplayNum through the package unit interface. It is kept apart from
        ''' m_OptionalLiabilityNum, so the shown number and the key number can differ.
        ''' </summary>
        <DataField("optionalliability_display_num")> <DataMember(Name:="OptionalLiabilityDisplayNum", EmitDefaultValue:=False)> Private m_OptionalLiabilityDisplayNum As Integer

        ''' <summary>
        ''' PackagePartNum and PackageUnitNum hold package information; a zero or Nothing value is
        ''' left out of the serialized output because EmitDefaultValue is False.
        ''' </summary>
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' Plain column values. With EmitDefaultValue False, a zero count, a zero Decimal or a
        ''' False flag is not written by the data-contract serializer, and a missing member reads
        ''' back as that same default, so round trips keep these values.
        ''' </summary>
        <DataField("employees_fulltime"), DataMember(Name:="EmployeesFulltime", EmitDefaultValue:=False)> Protected m_EmployeesFulltime As Integer
        <DataField("employees_parttime_1_40_days"), DataMember(Name:="EmployeesParttime1to40days", EmitDefaultValue:=False)> Protected m_EmployeesParttime1to40Days As Integer
        <DataField("employees_parttime_41_179_days"), DataMember(Name:="EmployeesParttime41to179Days", EmitDefaultValue:=False)> Protected m_EmployeesParttime41to179Days As Integer
        <DataField("estimatedreceipts"), DataMember(Name:="EstimatedReceipts", EmitDefaultValue:=False)> Protected m_EstimatedReceipts As Decimal
        <DataField("herbicides_included"), DataMember(Name:="HerbicidesIncluded", EmitDefaultValue:=False)> Protected m_HerbicidesIncluded As Boolean
        <DataField("numberofhorses"), DataMember(Name:="NumberOfHorses", EmitDefaultValue:=False)> Protected m_NumberOfHorses As Integer
        <DataField("numberofpersonsreceivingcare"), DataMember(Name:="NumberOfPersonsReceivingCare", EmitDefaultValue:=False)> Protected m_NumberOfPersonsReceivingCare As Integer
        <DataField("offgroundpicking_included"), DataMember(Name:="OffGroundPickingIncluded", EmitDefaultValue:=False)> Protected m_OffGroundPickingIncluded As Boolean
        <DataField("premium_advance"), DataMember(Name:="PremiumAdvance", EmitDefaultValue:=False)> Protected m_PremiumAdvance As Decimal
        <DataField("interestinproperty"), DataMember(Name:="InterestInProperty", EmitDefaultValue:=False)> Protected m_InterestInProperty As Decimal
        ''' <summary>
        ''' The String.Empty initializer covers objects built with New. The data-contract serializer
        ''' does not run field initializers when it creates an object, which is why
        ''' OnDeserializedMethod sets these strings again.
        ''' </summary>
        <DataField("calc"), DataMember(Name:="Calculation", EmitDefaultValue:=False)> Protected m_Calculation As String = String.Empty

        <DataField("describedlocation"), DataMember(Name:="DescribedLocation", EmitDefaultValue:=False)> Protected m_DescribedLocation As Boolean
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        <DataField("includedproductsandcompletedwork"), DataMember(Name:="IncludedProductsAndCompletedWorks", EmitDefaultValue:=False)> Protected m_IncludedProductsAndCompletedWorks As Boolean
        <DataField("numberoffamilies"), DataMember(Name:="NumberOfFamilies", EmitDefaultValue:=False)> Protected m_NumberOfFamilies As Integer
        <DataField("numberofpeople"), DataMember(Name:="NumberOfPeople", EmitDefaultValue:=False)> Protected m_NumberOfPeople As Integer
        <DataField("numberofwells"), DataMember(Name:="NumberOfWells", EmitDefaultValue:=False)> Protected m_NumberOfWells As Integer
        <DataField("optionalliabilitytype_id"), DataMember(Name:="OptionalLiabilityTypeId", EmitDefaultValue:=False)> Protected m_OptionalLiabilityTypeId As Integer
        <DataField("insuredname"), DataMember(Name:="InsuredName", EmitDefaultValue:=False)> Protected m_InsuredName As String = String.Empty
        <DataField("relatedprivatestructure"), DataMember(Name:="RelatedPrivateStructure", EmitDefaultValue:=False)> Protected m_RelatedPrivateStructure As Boolean
        <DataField("otherlocation"), DataMember(Name:="OtherLocation", EmitDefaultValue:=False)> Protected m_OtherLocation As Boolean
        <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
        ''' <summary>
        ''' AddedImageNum and DeletedImageNum back the added/deleted image interface and are stored
        ''' as plain integers with no check of their range.
        ''' </summary>
        <DataField("added_policyimage_num"), DataMember(Name:="AddedImageNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num"), DataMember(Name:="DeletedImageNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_DeletedImageNum As Integer
        ''' <summary>
        ''' Carries a DataMember but no DataField, so this class maps no database column to it and
        ''' it travels only through the data contract.
        ''' </summary>
        <DataMember(Name:="NumberOfFamiliesReceivingCare", EmitDefaultValue:=False)> Protected m_NumberOfFamiliesReceivingCare As Integer

        ''' <summary>
        ''' The linked coverage object. It has no DataField because it is reached through the
        ''' Children registration and the LinkTable attribute on the Coverage property, not through
        ''' a column of this row.
        ''' </summary>
        <DataMember(Name:="Coverage", EmitDefaultValue:=False)> Protected m_Coverage As Coverage
#End Region

#Region " Object Model "
        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so neither binary nor data-contract
        ''' serialization writes it. After a read it is Nothing, and Children rebuilds it on the
        ''' next access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of OptionalLiability)

        ''' <summary>
        ''' The collection is built once per instance on first access, layered on the base class's
        ''' Children, and then cached in m_Children.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of OptionalLiability)(MyBase.Children)
                    ' Registers Coverage under the name "Coverage" with lambdas that call the
                    ' Coverage property, so reads and writes through Children follow the same
                    ' getter and setter logic as direct property access.
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region " Interface Implementations "
        ''' <summary>
        ''' The returned string must match the DataMember name of m_OptionalLiabilityNum and the
        ''' name UnitNum passes to SetFieldValue. The three are plain literals, and the compiler
        ''' does not check that they agree.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "OptionalLiabilityNum"
        End Function

        ''' <summary>
        ''' Returns the DataField column name of the unit number, which is also the fourth key
        ''' column in the class DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "optionalliability_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        ''' <summary>
        ''' Backs the package unit number interface.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' On first read of an unset unit number, an empty IdValue is stored straight into
                ' the field without going through SetFieldValue, and callers then share that one
                ' instance.
                If m_OptionalLiabilityNum Is Nothing Then
                    m_OptionalLiabilityNum = New IdValue()
                End If
                Return m_OptionalLiabilityNum
            End Get
            Set(ByVal value As IdValue)
                ' The name "OptionalLiabilityNum" matches the field's DataMember name and
                ' ParentUnitNumPropertyName rather than this property's own name, UnitNum.
                SetFieldValue(m_OptionalLiabilityNum, value, "OptionalLiabilityNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Key column of the row; the setter calls SetFieldValue on every assignment, with no check
        ''' for an unchanged value.
        ''' </summary>
        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Maps the interface's DisplayNum onto the optionalliability_display_num column and
        ''' reports changes under that contract name.
        ''' </summary>
        Public Property DisplayNum() As Integer Implements Interfaces.IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_OptionalLiabilityDisplayNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_OptionalLiabilityDisplayNum, value, "OptionalLiabilityDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Package Part Number
        ''' </summary>
        ''' <returns>Integer</returns>
        ''' <remarks><para>
        ''' Only set if part of a package revision.
        ''' </para></remarks>
        ''' <revisionHistory><revision date="8/8/2006">Created.</revision></revisionHistory>
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Package Unit Number
        ''' </summary>
        ''' <remarks><para>
        ''' Only set if part of a package revision.
        ''' </para></remarks>
        ''' <revisionHistory><revision date="8/8/2006">Created.</revision></revisionHistory>
        Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Lazily creates an empty IdValue in the same way as UnitNum, so the getter never
                ' returns Nothing even for rows that are not part of a package.
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property


#End Region

#Region " Properties "

        ''' <summary>Number of full time employees</summary>
        Public Property EmployeesFulltime() As Integer
            Get
                Return m_EmployeesFulltime
            End Get
            Set(ByVal value As Integer)
                ' The employee counts, receipts, horses, care count, picking flag, premium advance
                ' and interest setters call SetFieldValue unconditionally. The guarded setters
                ' further down skip the call when the value is unchanged.
                SetFieldValue(m_EmployeesFulltime, value, "EmployeesFulltime", True)
            End Set
        End Property

        ''' <summary>Number of part-time employees working 1 to 40 days</summary>
        Public Property EmployeesParttime1To40Days() As Integer
            Get
                Return m_EmployeesParttime1to40Days
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EmployeesParttime1to40Days, value, "EmployeesParttime1To40Days", True)
            End Set
        End Property

        ''' <summary>Number of part-time employees working 41 to 179 days</summary>
        Public Property EmployeesParttime41To179Days() As Integer
            Get
                Return m_EmployeesParttime41to179Days
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EmployeesParttime41to179Days, value, "EmployeesParttime41To179Days", True)
            End Set
        End Property

        ''' <summary>Gross estimated clerical and professional receipts</summary>
        Public Property EstimatedReceipts() As Decimal
            Get
                Return m_EstimatedReceipts
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_EstimatedReceipts, Value, "EstimatedReceipts", True)
            End Set
        End Property

        ''' <summary>Indicates whether use to control weed on your farm is or is not covered.</summary>
        Public Property HerbicidesIncluded() As Boolean
            Get
                Return m_HerbicidesIncluded
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HerbicidesIncluded, value, "HerbicidesIncluded", True)
            End Set
        End Property

        ''' <summary>Number of saddle or carriage horses to be boarded, hired or rented</summary>
        Public Property NumberOfHorses() As Integer
            Get
                Return m_NumberOfHorses
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfHorses, value, "NumberOfHorses", True)
            End Set
        End Property

        ''' <summary>Number of dwelling units and house parents</summary>
        Public Property NumberOfPersonsReceivingCare() As Integer
            Get
                Return m_NumberOfPersonsReceivingCare
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfPersonsReceivingCare, value, "NumberOfPersonsReceivingCare", True)
            End Set
        End Property

        ''' <summary>Covers operations of an independent contractor other than planting, cultivating, harvesting, or standing and handling of livestock.</summary>
        Public Property OffGroundPickingIncluded() As Boolean
            Get
                Return m_OffGroundPickingIncluded
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OffGroundPickingIncluded, value, "OffGroundPickingIncluded", True)
            End Set
        End Property

        ''' <summary>Estimated annual payroll for this classification</summary>
        Public Property PremiumAdvance() As Decimal
            Get
                Return m_PremiumAdvance
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumAdvance, value, "PremiumAdvance", True)
            End Set
        End Property

        ''' <summary>Interest other than building and personal property</summary>
        Public Property InterestInProperty() As Decimal
            Get
                Return m_InterestInProperty
            End Get
            Set(ByVal Value As Decimal)
                SetFieldValue(m_InterestInProperty, Value, "InterestInProperty", True)
            End Set
        End Property

        Public Property Calculation() As String
            Get
                Return m_Calculation
            End Get
            Set(ByVal value As String)
                ' VB string comparison treats Nothing and "" as equal, so the second test forces
                ' the call whenever the current value is blank. Examples: with current "abc",
                ' assigning "abc" skips SetFieldValue; with current "", assigning "" or Nothing
                ' still calls it; with current "abc", assigning "x" calls it.
                If value <> m_Calculation OrElse String.IsNullOrEmpty(m_Calculation) Then
                    SetFieldValue(m_Calculation, value, "Calculation", True)
                End If
            End Set
        End Property

        Public Property DescribedLocation() As Boolean
            Get
                Return m_DescribedLocation
            End Get
            Set(ByVal Value As Boolean)
                ' Reaches SetFieldValue only when the flag actually flips. For example, assigning
                ' True while it is already True does nothing.
                If Value <> m_DescribedLocation Then
                    SetFieldValue(m_DescribedLocation, Value, "DescribedLocation", True)
                End If
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                ' Same guard as Calculation. An equal non-blank description is ignored, while any
                ' assignment onto an empty or Nothing description is passed on.
                If Value <> m_Description OrElse String.IsNullOrEmpty(m_Description) Then
                    SetFieldValue(m_Description, Value, "Description", True)
                End If
            End Set
        End Property

        ''' <summary>Indicates whether the products, completed work or building(s) at the location(s) are covered under this policy</summary>
        Public Property IncludedProductsAndCompletedWorks() As Boolean
            Get
                Return m_IncludedProductsAndCompletedWorks
            End Get
            Set(ByVal Value As Boolean)
                If Value <> m_IncludedProductsAndCompletedWorks Then
                    SetFieldValue(m_IncludedProductsAndCompletedWorks, Value, "IncludedProductsAndCompletedWorks", True)
                End If
            End Set
        End Property

        ''' <summary>Number of dwelling units</summary>
        Public Property NumberOfFamilies() As Integer
            Get
                Return m_NumberOfFamilies
            End Get
            Set(ByVal Value As Integer)
                ' The integer setters from here on compare before calling SetFieldValue. Assigning
                ' 3 when the count is already 3 leaves the object untouched, while 3 to 4 is
                ' reported under "NumberOfFamilies".
                If Value <> m_NumberOfFamilies Then
                    SetFieldValue(m_NumberOfFamilies, Value, "NumberOfFamilies", True)
                End If
            End Set
        End Property

        ''' <summary>Number of persons occupying the dwellings</summary>
        Public Property NumberOfPeople() As Integer
            Get
                Return m_NumberOfPeople
            End Get
            Set(ByVal Value As Integer)
                If Value <> m_NumberOfPeople Then
                    SetFieldValue(m_NumberOfPeople, Value, "NumberOfPeople", True)
                End If
            End Set
        End Property

        ''' <summary>Number of residence wells drilled and served by this policy</summary>
        Public Property NumberOfWells() As Integer
            Get
                Return m_NumberOfWells
            End Get
            Set(ByVal Value As Integer)
                If Value <> m_NumberOfWells Then
                    SetFieldValue(m_NumberOfWells, Value, "NumberOfWells", True)
                End If
            End Set
        End Property

        ''' <summary>Reference to the related Question Specific question (OptionalLiabilityOption) </summary>
        Public Property OptionalLiabilityTypeId() As Integer
            Get
                Return m_OptionalLiabilityTypeId
            End Get
            Set(ByVal Value As Integer)
                If Value <> m_OptionalLiabilityTypeId Then
                    SetFieldValue(m_OptionalLiabilityTypeId, Value, "OptionalLiabilityTypeId", True)
                End If
            End Set
        End Property

        ''' <summary>Additional insured, or leave blank for a blanket additional insured</summary>
        Public Property InsuredName() As String
            Get
                Return m_InsuredName
            End Get
            Set(ByVal value As String)
                ' Same blank-aware guard as Description. Assigning "" while the name is already ""
                ' still calls SetFieldValue because the current value is empty.
                If value <> m_InsuredName OrElse String.IsNullOrEmpty(m_InsuredName) Then
                    SetFieldValue(m_InsuredName, value, "InsuredName", True)
                End If
            End Set
        End Property

        ''' <summary>Indicates whether the structure is or is not related to any private residences that are insured under this policy.</summary>
        Public Property RelatedPrivateStructure() As Boolean
            Get
                Return m_RelatedPrivateStructure
            End Get
            Set(ByVal Value As Boolean)
                If Value <> m_RelatedPrivateStructure Then
                    SetFieldValue(m_RelatedPrivateStructure, Value, "RelatedPrivateStructure", True)
                End If
            End Set
        End Property

        Public Property OtherLocation() As Boolean
            Get
                Return m_OtherLocation
            End Get
            Set(ByVal Value As Boolean)
                If Value <> m_OtherLocation Then
                    SetFieldValue(m_OtherLocation, Value, "OtherLocation", True)
                End If
            End Set
        End Property

        ''' <summary>If defined at the policy level, total premium for all risks</summary>
        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal Value As Decimal)
                ' Called on every assignment, with no comparison against the current premium.
                SetFieldValue(m_Premium, Value, "Premium", True)
            End Set
        End Property
        ''' <summary>
        ''' Both image-number setters report every assignment, with no comparison against the
        ''' current value.
        ''' </summary>
        Public Property AddedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>Number of families receiving care</summary>
        Public Property NumberOfFamiliesReceivingCare() As Integer
            Get
                Return m_NumberOfFamiliesReceivingCare
            End Get
            Set(ByVal Value As Integer)
                If Value <> m_NumberOfFamiliesReceivingCare Then
                    SetFieldValue(m_NumberOfFamiliesReceivingCare, Value, "NumberOfFamiliesReceivingCare", True)
                End If
            End Set
        End Property


        ''' <summary>
        ''' The first array holds the four key columns from the class DataTable attribute plus
        ''' coverage_num, which ties a coverage row to this row's key. The second array lists
        ''' further columns of the link table.
        ''' </summary>
        <LinkTable("OptionalLiabilityCoverageLink", New String() {
                       "policy_id",
                       "policyimage_num",
                       "location_num",
                       "optionalliability_num",
                       "coverage_num"
                   }, New String() {
                       "detailstatuscode_id",
                       "added_date",
                       "pcadded_date",
                       "packagepart_num",
                       "last_modified_date"
                   })>
        Public Property Coverage() As Coverage Implements Interfaces.IPDetObjWithCoverage.Coverage
            Get
                ' Returns the field as it is, with no lazy creation, so this getter returns
                ' Nothing until a coverage is assigned or loaded. In OptionalProperty the getter
                ' creates one instead.
                Return m_Coverage
            End Get
            Set(value As Coverage)
                ' Passes False as the last argument, while the scalar setters in this class pass
                ' True. The child setters in OptionalProperty pass False as well.
                SetFieldValue(m_Coverage, value, "Coverage", False)
            End Set
        End Property
        ''' <summary>
        ''' Returns 0 when no coverage is attached. Otherwise it returns the attached coverage's own
        ''' CoverageCodeId, so reading it never creates a Coverage here.
        ''' </summary>
        Public ReadOnly Property CoverageCodeId() As Integer Implements Interfaces.IPDetObjWithCoverage.CoverageCodeId
            Get
                If Coverage IsNot Nothing Then
                    Return Coverage.CoverageCodeId
                End If

                Return 0
            End Get
        End Property

#End Region

#Region " Methods "

#End Region

#Region " Serialization "
        ''' <summary>
        ''' Runs before each write. An empty or whitespace-only string becomes Nothing, which
        ''' EmitDefaultValue False then leaves out of the output. For example, Description "   " is
        ''' not written at all.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredName) Then m_InsuredName = Nothing
        End Sub

        ''' <summary>
        ''' Runs after the write and puts String.Empty back into any field set to Nothing above. A
        ''' whitespace-only value such as "   " therefore becomes "" in the live object once it has
        ''' been serialized.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
        End Sub

        ''' <summary>
        ''' Members that were left out, or blank when written, arrive as Nothing. They are set to
        ''' String.Empty so the getters and the blank-aware setter guards never see Nothing after a
        ''' read.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_InsuredName Is Nothing Then m_InsuredName = String.Empty
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' Loads from a different connection name and table than OptionalLiability and inherits
    ''' InsPolicyDetailTableObject. It implements the coverage and package unit interfaces, but not
    ''' the added/deleted image interface.
    ''' </summary>
    <Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataLoader("Connection_Company", "LocationOptionalCoverage"), _
     DataTable("Connection_Company", "LocationOptionalCoverage", "", New String() {"policy_id", "policyimage_num", "location_num", "locationoptionalcoverage_num"}), _
     Coverage("LocationOptionalCoverageLink", True)>
    Public Class OptionalProperty
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithCoverage
        Implements Interfaces.IPDetObjWithPackageUnitNum


#Region " Data Elements "

        'This field value is part of primary key. Database defaults *ChangePolicyNewLocationNumber* preference to 99 for 
        '*ChangePolicyNewLocationAtImage* preference after which location numbers are incremented by one.
        <DataField("location_num")>
        <DataMember(Name:="LocationNum", IsRequired:=False, EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' Unit number and last key column of this row. UnitNum, ParentUnitNumPropertyName and
        ''' ParentUnitNumFieldName all refer to it by its contract name or its column name.
        ''' </summary>
        <DataField("locationoptionalcoverage_num")> <DataMember(Name:="LocationOptionalCoverageNum", EmitDefaultValue:=False)> Protected m_LocationOptionalCoverageNum As IdValue
        <DataField("locationoptionalcoverage_display_num")> <DataMember(Name:="LocationOptionalCoverageDisplayNum", EmitDefaultValue:=False)> Protected m_LocationOptionalCoverageDisplayNum As Integer
        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", IsRequired:=False, EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' InsDateTime value whose empty state is switched to a nothing state while serializing and
        ''' switched back afterwards, in the same way as Description.
        ''' </summary>
        <DataField("eff_date"), DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> Protected m_EffectiveDate As InsDateTime
        <DataField("numberofwells"), DataMember(Name:="NumberOfWells", EmitDefaultValue:=False)> Protected m_NumberOfWells As Integer
        <DataField("describedlocation"), DataMember(Name:="DescribedLocation", EmitDefaultValue:=False)> Protected m_DescribedLocation As Boolean
        <DataField("dscr"), DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
        ''' <summary>
        ''' A plain integer id. The setter reports every assignment, and a zero value is not
        ''' emitted.
        ''' </summary>
        <DataField("earthquakezone_id"), DataMember(Name:="EarthquakeZoneId", EmitDefaultValue:=False)> Protected m_EarthquakeZoneId As Integer

        <DataMember(Name:="Coverage", EmitDefaultValue:=False)> Protected m_Coverage As Coverage
        ''' <summary>
        ''' Serialized as a data member but with no column mapping. It is reached through Children
        ''' and the Address property.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> Protected m_Address As Address
#End Region

#Region " Object Model "
        ''' <summary>
        ''' Same lazy, non-serialized cache as in OptionalLiability, rebuilt on first access after a
        ''' read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of OptionalProperty)

        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of OptionalProperty)(MyBase.Children)
                    ' Two children are registered, Coverage and then Address, each through its
                    ' property lambdas, so child access goes through the lazy-creating getters.
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

#Region " Interface Implementations "
        ''' <summary>
        ''' Must match the DataMember name of m_LocationOptionalCoverageNum and the name UnitNum
        ''' reports. The class name OptionalProperty appears in none of these strings.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "LocationOptionalCoverageNum"
        End Function

        ''' <summary>
        ''' Same column as the fourth key in the class DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "locationoptionalcoverage_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        Public Property LocationNum() As Integer
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Backs the package unit number interface.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.UnitNum
            Get
                ' Same lazy empty IdValue as OptionalLiability.UnitNum, stored without going
                ' through SetFieldValue.
                If m_LocationOptionalCoverageNum Is Nothing Then
                    m_LocationOptionalCoverageNum = New IdValue()
                End If
                Return m_LocationOptionalCoverageNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LocationOptionalCoverageNum, value, "LocationOptionalCoverageNum", True)
            End Set
        End Property

        Public Property DisplayNum() As Integer Implements Interfaces.IPDetObjWithPackageUnitNum.DisplayNum
            Get
                Return m_LocationOptionalCoverageDisplayNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_LocationOptionalCoverageDisplayNum, Value, "LocationOptionalCoverageDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Package Part Number
        ''' </summary>
        ''' <returns>Integer</returns>
        ''' <remarks><para>
        ''' Only set if part of a package revision.
        ''' </para></remarks>
        ''' <revisionHistory><revision date="8/8/2006">Created.</revision></revisionHistory>
        Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Package Unit Number
        ''' </summary>
        ''' <remarks><para>
        ''' Only set if part of a package revision.
        ''' </para></remarks>
        ''' <revisionHistory><revision date="8/8/2006">Created.</revision></revisionHistory>
        Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal Value As IdValue)
                SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
            End Set
        End Property

#End Region

#Region " Properties "
        ''' <summary>
        ''' Returns the stored InsDateTime directly. Between serialization callbacks it is in the
        ''' empty state rather than the nothing state.
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
            End Set
        End Property

        ''' <summary>Number of residence wells drilled and served by this policy</summary>
        Public Property NumberOfWells() As Integer
            Get
                Return m_NumberOfWells
            End Get
            Set(ByVal Value As Integer)
                ' Unlike the OptionalLiability versions, the setters in this class have no
                ' compare-before-set guard, so every assignment reaches SetFieldValue, including
                ' one with an unchanged value.
                SetFieldValue(m_NumberOfWells, Value, "NumberOfWells", True)
            End Set
        End Property

        Public Property DescribedLocation() As Boolean
            Get
                Return m_DescribedLocation
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(m_DescribedLocation, Value, "DescribedLocation", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal Value As String)
                ' No blank-aware guard here, so assigning the same description still calls
                ' SetFieldValue.
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>General</summary>
        Public Property EarthquakeZoneId() As Integer
            Get
                Return m_EarthquakeZoneId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_EarthquakeZoneId, value, "EarthquakeZoneId", True)
            End Set
        End Property

        <LinkTable("LocationOptionalCoverageLink", New String() {
                       "policy_id",
                       "policyimage_num",
                       "location_num",
                       "locationoptionalcoverage_num",
                       "coverage_num"
                   }, New String() {
                       "detailstatuscode_id",
                       "added_date",
                       "pcadded_date",
                       "packagepart_num",
                       "last_modified_date"
                   })>
        Public Property Coverage() As Coverage Implements Interfaces.IPDetObjWithCoverage.Coverage
            Get
                ' Reading Coverage when none is attached creates a new Coverage, passes it through
                ' ResetIsChanged and stores it directly, bypassing SetFieldValue. Later reads
                ' return the same instance.
                If m_Coverage Is Nothing Then
                    m_Coverage = New Coverage()
                    m_Coverage.ResetIsChanged()
                End If
                Return m_Coverage
            End Get
            Set(value As Coverage)
                SetFieldValue(m_Coverage, value, "Coverage", False)
            End Set
        End Property
        Public ReadOnly Property CoverageCodeId() As Integer Implements Interfaces.IPDetObjWithCoverage.CoverageCodeId
            Get
                ' Because the getter above never yields Nothing, the 0 branch is not reached.
                ' Reading this property on a row without coverage creates one and returns that new
                ' object's CoverageCodeId.
                If Coverage IsNot Nothing Then
                    Return Coverage.CoverageCodeId
                End If

                Return 0
            End Get
        End Property

        ''' <summary>
        ''' Address
        ''' </summary>
        ''' <returns>Address</returns>
        ''' <revisionHistory><revision date="7/15/2008">Created.</revision></revisionHistory>
        Public Property Address() As Address
            Get
                ' Same pattern as Coverage: an Address is created on first read, passed through
                ' ResetIsChanged and cached, so the getter never returns Nothing.
                If m_Address Is Nothing Then
                    m_Address = New Address()
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal Value As Address)
                SetFieldValue(m_Address, Value, "Address", False)
            End Set
        End Property

#End Region

#Region " Methods "

#End Region

#Region " Serialization "
        ''' <summary>
        ''' Blank descriptions become Nothing and an empty date is switched to its nothing state
        ''' before writing, so EmitDefaultValue False can leave them out.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Restores String.Empty and the empty date state after the write, so the object goes back
        ''' to the form its getters expect.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Applies the same restoration after a read, where omitted members arrive as Nothing or in
        ''' the nothing state.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        End Sub
#End Region

    End Class
End Namespace
