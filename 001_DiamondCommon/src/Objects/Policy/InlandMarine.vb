' Represents one inland marine detail row of a policy image, together with its linked coverage,
' additional interests, scheduled items and inclusion/exclusion records. It serves both database
' mapping and data-contract serialization. Each persisted field carries a DataField column name
' and a DataMember wire name. Most setters pass the new value and the property name to the
' inherited SetFieldValue instead of assigning the field. Child objects are reached through link
' tables declared on their properties, and are also registered in the Children map so generic code
' can read and replace them by name. Serialization hooks turn blank strings into Nothing before
' writing, then turn Nothing back into String.Empty after writing or reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Namespace Objects.Policy
    ''' <summary>
    ''' The DataTable key columns are policy_id, policyimage_num, location_num and inlandmarine_num,
    ''' so a row is identified by policy image, location and its own number. The same four columns
    ''' lead every LinkTable key below, followed by the child's own number. The KnownType entries
    ''' let the data-contract serializer accept the element types of the three collections.
    ''' </summary>
    <Serializable, _
     KnownType(GetType(AdditionalInterest)), _
     KnownType(GetType(ScheduledItem)), _
     KnownType(GetType(InclusionExclusion)), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), _
     DataLoader("Connection_Company", "InlandMarine"), _
     DataTable("Connection_Company", "InlandMarine", "", "policy_id", "policyimage_num", "location_num", "inlandmarine_num"), _
     Coverage("InlandMarineCoverageLink", True), _
     AdditionalInterestCollection("InlandMarineAdditionalInterestLink", True)> _
    Public Class InlandMarine
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithCoverage, IPDetObjWithAddedDeletedImageNum, IPDetObjWithDisplayNum, IPDetObjWithPackageUnitNum

#Region " Private Variables "

        ''' <summary>
        ''' Backing field for UnitNum. Its column inlandmarine_num and wire name InlandMarineNum are
        ''' exactly the strings returned by ParentUnitNumFieldName and ParentUnitNumPropertyName, so
        ''' renaming one side means renaming the other.
        ''' </summary>
        <DataField("inlandmarine_num"), DataMember(EmitDefaultValue:=False, Name:="InlandMarineNum")> Private m_InlandMarineNum As IdValue
        <DataField("inlandmarine_display_num"), DataMember(EmitDefaultValue:=False, Name:="InlandMarineDisplayNum")> Private m_InlandMarineDisplayNum As Integer
        <DataField("packagepart_num"), DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")> Protected m_PackagePartNum As Integer
        <DataField("package_unit_num"), DataMember(EmitDefaultValue:=False, Name:="PackageUnitNum")> Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' String fields start as String.Empty, but the data-contract serializer runs neither field
        ''' initializers nor the constructor. That is why OnDeserializedMethod restores String.Empty
        ''' for these same string fields.
        ''' </summary>
        <DataField("dscr"), DataMember(EmitDefaultValue:=False, Name:="Description")> Protected m_Description As String = String.Empty
        <DataField("year"), DataMember(EmitDefaultValue:=False, Name:="Year")> Protected m_Year As Integer
        <DataField("numberoflosses_id"), DataMember(EmitDefaultValue:=False, Name:="NumberOfLossesId")> Protected m_NumberOfLossesId As Integer
        <DataField("model"), DataMember(EmitDefaultValue:=False, Name:="Model")> Protected m_Model As String = String.Empty
        <DataField("make_brand"), DataMember(EmitDefaultValue:=False, Name:="MakeBrand")> Protected m_MakeBrand As String = String.Empty
        <DataField("manufacturer"), DataMember(EmitDefaultValue:=False, Name:="Manufacturer")> Protected m_Manufacturer As String = String.Empty
        <DataField("serial_num_id_marks"), DataMember(EmitDefaultValue:=False, Name:="SerialNumberIdMarks")> Protected m_SerialNumberIdMarks As String = String.Empty
        <DataField("serialnumber"), DataMember(EmitDefaultValue:=False, Name:="SerialNumber")> Protected m_SerialNumber As String = String.Empty
        <DataField("artist_name"), DataMember(EmitDefaultValue:=False, Name:="ArtistName")> Protected m_Artistname As String = String.Empty
        <DataField("storage_location"), DataMember(EmitDefaultValue:=False, Name:="StorageLocation")> Protected m_StorageLocation As String = String.Empty
        ''' <summary>
        ''' With EmitDefaultValue:=False, a value of False here is left out of the serialized output
        ''' and reads back as the type default, just as 0 does in the numeric fields.
        ''' </summary>
        <DataField("stated_amount"), DataMember(EmitDefaultValue:=False, Name:="StatedAmount")> Protected m_StatedAmount As Boolean = False
        <DataField("calc"), DataMember(EmitDefaultValue:=False, Name:="Calculation")> Protected m_Calculation As String = String.Empty
        <DataField("hp"), DataMember(EmitDefaultValue:=False, Name:="HP")> Protected m_HP As Integer
        <DataField("inlandmarinedeductible_id"), DataMember(EmitDefaultValue:=False, Name:="InlandMarineDeductibleId")> Protected m_InlandMarineDeductibleId As Integer
        <DataField("inlandmarinetype_id"), DataMember(EmitDefaultValue:=False, Name:="InlandMarineTypeId")> Protected m_InlandMarineTypeId As Integer
        <DataField("length"), DataMember(EmitDefaultValue:=False, Name:="Length")> Protected m_Length As Integer
        <DataField("limit"), DataMember(EmitDefaultValue:=False, Name:="Limit")> Protected m_Limit As Decimal
        <DataField("premium"), DataMember(EmitDefaultValue:=False, Name:="Premium")> Protected m_Premium As Decimal
        ''' <summary>
        ''' location_num is one of the table key columns and appears in every link key, so
        ''' LocationNum holds part of the row identity, not just descriptive data.
        ''' </summary>
        <DataField("location_num"), DataMember(EmitDefaultValue:=False, Name:="LocationNum")> Protected m_LocationNum As IdValue
        <DataField("rateinformationtype_id"), DataMember(EmitDefaultValue:=False, Name:="RateInformationTypeId")> Protected m_RateInformationTypeId As Integer
        <DataField("rate_info_amount"), DataMember(EmitDefaultValue:=False, Name:="RateInfoAmount")> Protected m_RateInfoAmount As Decimal
        <DataField("rate_info_description"), DataMember(EmitDefaultValue:=False, Name:="RateInfoDescription")> Protected m_RateInfoDescription As String = String.Empty
        <DataField("ctr_cov_involved"), DataMember(EmitDefaultValue:=False, Name:="ConsentToRateCoverageInvolved")> Protected m_ConsentToRateCoverageInvolved As String = String.Empty
        <DataField("ctr_cov_eliminated"), DataMember(EmitDefaultValue:=False, Name:="ConsentToRateCoverageEliminated")> Protected m_ConsentToRateCoverageEliminated As String = String.Empty
        <DataField("numberofvehicles"), DataMember(EmitDefaultValue:=False, Name:="NumberOfVehicles")> Protected m_NumberOfVehicles As Integer
        <DataField("radiustype_id"), DataMember(EmitDefaultValue:=False, Name:="RadiusTypeId")> Protected m_RadiusTypeId As Integer


        <DataField("added_policyimage_num"), DataMember(EmitDefaultValue:=False, Name:="AddedImageNum")> Protected m_AddedImageNum As Integer
        <DataField("deleted_policyimage_num"), DataMember(EmitDefaultValue:=False, Name:="DeletedImageNum")> Protected m_DeletedImageNum As Integer

        ''' <summary>
        ''' Unlike the other string fields, this one has no String.Empty initializer and is not
        ''' handled by the serialization hooks, so RestrictionOfCoverage can return Nothing.
        ''' </summary>
        <DataField("restriction_of_coverage_dscr"), DataMember(EmitDefaultValue:=False, Name:="RestrictionOfCoverage")> Protected m_RestrictionOfCoverage As String
        <DataField("appraisal_date"), DataMember(EmitDefaultValue:=False, Name:="AppraisalDate")> Protected m_AppraisalDate As InsDateTime

        ''' <summary>
        ''' Has a DataMember but no DataField; the coverage is stored through the
        ''' InlandMarineCoverageLink table declared on the Coverage property instead of a column of
        ''' this row.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Coverage")> Protected m_Coverage As Coverage


#End Region

#Region " Constructors "

        ''' <summary>
        ''' Only the unit number, additional interests and coverage are created here.
        ''' ScheduledItems, InclusionsExclusions, PackageUnitNum and LocationNum are created on
        ''' first read by their getters. Deserialized instances skip this constructor, so those lazy
        ''' getters are what keep reads from returning Nothing.
        ''' </summary>
        Sub New()
            Me.m_InlandMarineNum = New IdValue()
            Me.m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
            Me.m_Coverage = New Coverage()

        End Sub

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' Must equal the wire name and the SetFieldValue name used for m_InlandMarineNum.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "InlandMarineNum"
        End Function

        ''' <summary>
        ''' Must equal the DataField column name on m_InlandMarineNum.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "inlandmarine_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

#Region " Public Properties "
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Lazy creation lets callers read or mutate UnitNum without a null check, even on
                ' an instance deserialized without an InlandMarineNum element.
                If m_InlandMarineNum Is Nothing Then m_InlandMarineNum = New IdValue()
                Return m_InlandMarineNum
            End Get
            Set(ByVal value As IdValue)
                ' Passes the field, the new value and the property name to the inherited
                ' SetFieldValue; most setters below follow the same pattern.
                SetFieldValue(Of IdValue)(m_InlandMarineNum, value, "InlandMarineNum")
            End Set
        End Property

        Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_InlandMarineDisplayNum
            End Get
            Set(value As Integer)
                ' The name passed is InlandMarineDisplayNum, the field's wire name, not the
                ' property name DisplayNum.
                SetFieldValue(Of Integer)(m_InlandMarineDisplayNum, value, "InlandMarineDisplayNum")
            End Set
        End Property

        ''' <summary>
        ''' Unlike PackageUnitNum this is a plain Integer, so there is no lazy creation in the
        ''' getter.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Created on first read, since the constructor does not create this field.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum")
            End Set
        End Property

        ' ----- Non-key field properties -----
        Public Property Description() As String
            Get
                Return Me.m_Description
            End Get
            Set(ByVal Value As String)
                ' Each non-key setter passes its own property name as the third argument, so keep
                ' that string in step if a property is renamed.
                Me.SetFieldValue(Of String)(Me.m_Description, Value, "Description")
            End Set
        End Property

        Public Property Year() As Integer
            Get
                Return Me.m_Year
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Year, Value, "Year")
            End Set
        End Property

        Public Property NumberOfLossesId() As Integer
            Get
                Return Me.m_NumberOfLossesId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_NumberOfLossesId, Value, "NumberOfLossesId")
            End Set
        End Property

        Public Property Model() As String
            Get
                Return Me.m_Model
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Model, Value, "Model")
            End Set
        End Property

        Public Property MakeBrand() As String
            Get
                Return Me.m_MakeBrand
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_MakeBrand, Value, "MakeBrand")
            End Set
        End Property

        Public Property Manufacturer() As String
            Get
                Return Me.m_Manufacturer
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Manufacturer, Value, "Manufacturer")
            End Set
        End Property

        Public Property SerialNumberIdMarks() As String
            Get
                Return Me.m_SerialNumberIdMarks
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_SerialNumberIdMarks, Value, "SerialNumberIdMarks")
            End Set
        End Property

        Public Property SerialNumber() As String
            Get
                Return Me.m_SerialNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_SerialNumber, Value, "SerialNumber")
            End Set
        End Property

        Public Property ArtistName() As String
            Get
                Return Me.m_Artistname
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_Artistname, Value, "ArtistName")
            End Set
        End Property

        Public Property StorageLocation() As String
            Get
                Return Me.m_StorageLocation
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_StorageLocation, Value, "StorageLocation")
            End Set
        End Property

        Public Property StatedAmount() As Boolean
            Get
                Return Me.m_StatedAmount
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_StatedAmount, Value, "StatedAmount")
            End Set
        End Property

        Public Property Calculation() As String
            Get
                Return Me.m_Calculation
            End Get
            Set(ByVal Value As String)
                'This is so we don't save the field if the calculation isnt changed. Slight performance improvement.
                If String.IsNullOrEmpty(Me.m_Calculation) OrElse Value <> Me.m_Calculation Then
                    ' Worked cases: with "X" stored, assigning "X" skips SetFieldValue while
                    ' assigning "Y" calls it. With String.Empty or Nothing stored, the call
                    ' happens every time, even when "" is assigned again.
                    Me.SetFieldValue(Of String)(Me.m_Calculation, Value, "Calculation")
                End If
            End Set
        End Property

        Public Property HP() As Integer
            Get
                Return Me.m_HP
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_HP, Value, "HP")
            End Set
        End Property

        Public Property InlandMarineDeductibleId() As Integer
            Get
                Return Me.m_InlandMarineDeductibleId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InlandMarineDeductibleId, Value, "InlandMarineDeductibleId")
            End Set
        End Property

        Public Property InlandMarineTypeId() As Integer
            Get
                Return Me.m_InlandMarineTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_InlandMarineTypeId, Value, "InlandMarineTypeId")
            End Set
        End Property

        Public Property Length() As Integer
            Get
                Return Me.m_Length
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_Length, Value, "Length")
            End Set
        End Property

        Public Property Limit() As Decimal
            Get
                Return Me.m_Limit
            End Get
            Set(ByVal Value As Decimal)
                ' Equal decimals skip SetFieldValue. For example, 100.00 assigned over a stored
                ' 100 compares equal and is ignored, so only a changed amount reaches it. Premium
                ' below has no such check.
                If Value <> Me.m_Limit Then
                    Me.SetFieldValue(Of Decimal)(Me.m_Limit, Value, "Limit")
                End If
            End Set
        End Property

        Public Property Premium() As Decimal
            Get
                Return Me.m_Premium
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_Premium, Value, "Premium")
            End Set
        End Property

        Public Property LocationNum() As IdValue
            Get
                ' Created on first read, so a deserialized instance missing LocationNum still
                ' returns an IdValue here.
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue()
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum")
            End Set
        End Property

        Public Property RateInformationTypeId() As Integer
            Get
                Return Me.m_RateInformationTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_RateInformationTypeId, Value, "RateInformationTypeId")
            End Set
        End Property

        Public Property RateInfoAmount() As Decimal
            Get
                Return Me.m_RateInfoAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_RateInfoAmount, Value, "RateInfoAmount")
            End Set
        End Property

        Public Property RateInfoDescription() As String
            Get
                Return Me.m_RateInfoDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_RateInfoDescription, Value, "RateInfoDescription")
            End Set
        End Property

        Public Property ConsentToRateCoverageInvolved() As String
            Get
                Return Me.m_ConsentToRateCoverageInvolved
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ConsentToRateCoverageInvolved, Value, "ConsentToRateCoverageInvolved")
            End Set
        End Property

        Public Property ConsentToRateCoverageEliminated() As String
            Get
                Return Me.m_ConsentToRateCoverageEliminated
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(Me.m_ConsentToRateCoverageEliminated, Value, "ConsentToRateCoverageEliminated")
            End Set
        End Property

        Public Property NumberOfVehicles() As Integer
            Get
                Return Me.m_NumberOfVehicles
            End Get
            Set(ByVal Value As Integer)
                ' Assigns the field directly instead of calling SetFieldValue, so whatever
                ' SetFieldValue does for the other properties does not happen for this one.
                m_NumberOfVehicles = Value
            End Set
        End Property

        Public Property RadiusTypeId() As Integer
            Get
                Return Me.m_RadiusTypeId
            End Get
            Set(ByVal Value As Integer)
                ' Same direct assignment as NumberOfVehicles, bypassing SetFieldValue.
                m_RadiusTypeId = Value
            End Set
        End Property

        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return Me.m_AddedImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AddedImageNum, Value, "AddedImageNum")
            End Set
        End Property

        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return Me.m_DeletedImageNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DeletedImageNum, Value, "DeletedImageNum")
            End Set
        End Property

        Public Property RestrictionOfCoverage As String
            Get
                Return m_RestrictionOfCoverage
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_RestrictionOfCoverage, value, "RestrictionOfCoverage")
            End Set
        End Property

        Public Property AppraisalDate As InsDateTime
            Get
                Return m_AppraisalDate
            End Get
            Set(ByVal value As InsDateTime)
                ' No default is created for this field, so the getter may return Nothing.
                SetFieldValue(Of InsDateTime)(m_AppraisalDate, value, "AppraisalDate")
            End Set
        End Property

        ''' <summary>
        ''' The link row is keyed by the four parent key columns plus coverage_num, and the second
        ''' array lists the further link columns. SetFieldValue receives an extra False argument
        ''' here, as it does for the three collection properties.
        ''' </summary>
        <LinkTable("InlandMarineCoverageLink", {"policy_id", "policyimage_num", "location_num", "inlandmarine_num", "coverage_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Coverage As Coverage Implements IPDetObjWithCoverage.Coverage
            Get
                Return m_Coverage
            End Get
            Set(ByVal value As Coverage)
                SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
            End Set
        End Property

        Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
            Get
                ' Coverage has no lazy getter and can be Nothing after deserialization or after
                ' Nothing is assigned, so 0 is returned in that case instead of dereferencing it.
                If (Coverage Is Nothing) Then Return 0
                Return Coverage.CoverageCodeId
            End Get
        End Property

        <LinkTable("InlandMarineAdditionalInterestLink", {"policy_id", "policyimage_num", "location_num", "inlandmarine_num", "additionalinterest_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
            Get
                ' Created on first read as well as in the constructor, which covers deserialized
                ' instances that lacked the element.
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        <LinkTable("InlandMarineScheduledItemsLink", {"policy_id", "policyimage_num", "location_num", "inlandmarine_num", "scheduleditems_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property ScheduledItems As InsCollection(Of ScheduledItem)
            Get
                ' The constructor does not create this collection, so the first read here creates
                ' the empty one.
                If m_ScheduledItems Is Nothing Then m_ScheduledItems = New InsCollection(Of ScheduledItem)()
                Return m_ScheduledItems
            End Get
            Set(ByVal value As InsCollection(Of ScheduledItem))
                SetFieldValue(Of InsCollection(Of ScheduledItem))(m_ScheduledItems, value, "ScheduledItems", False)
            End Set
        End Property

        <LinkTable("InlandMarineInclusionExclusionLink", {"policy_id", "policyimage_num", "location_num", "inlandmarine_num", "inclusionexclusion_num"}, {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
        Public Property InclusionsExclusions As InsCollection(Of InclusionExclusion)
            Get
                ' Same lazy creation as ScheduledItems, because the constructor leaves this field
                ' unset.
                If m_InclusionsExclusions Is Nothing Then m_InclusionsExclusions = New InsCollection(Of InclusionExclusion)()
                Return m_InclusionsExclusions
            End Get
            Set(ByVal value As InsCollection(Of InclusionExclusion))
                SetFieldValue(Of InsCollection(Of InclusionExclusion))(m_InclusionsExclusions, value, "InclusionsExclusions", False)
            End Set
        End Property

        ''' <summary>
        ''' Built on first access of Children and marked NonSerialized, so a deserialized instance
        ''' rebuilds it the next time Children is read.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of InlandMarine)
        ''' <summary>
        ''' These three collection fields sit outside the private-variable region. Their wire names
        ''' equal the property names, and the matching KnownType entries on the class cover their
        ''' element types.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        <DataMember(Name:="InclusionsExclusions", EmitDefaultValue:=False)>
        Protected m_InclusionsExclusions As InsCollection(Of InclusionExclusion)
        <DataMember(Name:="ScheduledItems", EmitDefaultValue:=False)>
        Protected m_ScheduledItems As InsCollection(Of ScheduledItem)
        ''' <summary>
        ''' Wraps the base class's Children and adds four entries whose lambdas go through the
        ''' public properties, so reads trigger lazy creation and writes go through SetFieldValue.
        ''' The map is built once per instance and then reused from m_Children.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of InlandMarine)(MyBase.Children)
                    m_Children.Add(Of Coverage)("Coverage", Function(x) x.Coverage, Sub(x, y) x.Coverage = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add(Of InsCollection(Of ScheduledItem))("ScheduledItems", Function(x) x.ScheduledItems, Sub(x, y) x.ScheduledItems = y)
                    m_Children.Add(Of InsCollection(Of InclusionExclusion))("InclusionsExclusions", Function(x) x.InclusionsExclusions, Sub(x, y) x.InclusionsExclusions = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

        ' ----- On Serializing/Deserializing -----
#Region "On Serializing/Deserialized"
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing: a field holding "" or "   " becomes Nothing, so
            ' EmitDefaultValue:=False leaves it out of the output. RestrictionOfCoverage is not in
            ' this list, so a blank value there is still written.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_MakeBrand) Then m_MakeBrand = Nothing
            If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumberIdMarks) Then m_SerialNumberIdMarks = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Artistname) Then m_Artistname = Nothing
            If String.IsNullOrWhiteSpace(m_StorageLocation) Then m_StorageLocation = Nothing
            If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
            If String.IsNullOrWhiteSpace(m_RateInfoDescription) Then m_RateInfoDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolved) Then m_ConsentToRateCoverageInvolved = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminated) Then m_ConsentToRateCoverageEliminated = Nothing
        End Sub


        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and turns the Nothing values back into String.Empty so the live
            ' object reads as before. Because of this round trip, a field that held "   " before
            ' serializing now holds "".
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_MakeBrand Is Nothing Then m_MakeBrand = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_SerialNumberIdMarks Is Nothing Then m_SerialNumberIdMarks = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            If m_Artistname Is Nothing Then m_Artistname = String.Empty
            If m_StorageLocation Is Nothing Then m_StorageLocation = String.Empty
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_RateInfoDescription Is Nothing Then m_RateInfoDescription = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Runs after reading: any of these members absent from the input is still Nothing
            ' here, because no constructor or initializer ran. Each is set to String.Empty to
            ' match a freshly constructed object.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_MakeBrand Is Nothing Then m_MakeBrand = String.Empty
            If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
            If m_SerialNumberIdMarks Is Nothing Then m_SerialNumberIdMarks = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            If m_Artistname Is Nothing Then m_Artistname = String.Empty
            If m_StorageLocation Is Nothing Then m_StorageLocation = String.Empty
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_RateInfoDescription Is Nothing Then m_RateInfoDescription = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
        End Sub
#End Region
    End Class
End Namespace
