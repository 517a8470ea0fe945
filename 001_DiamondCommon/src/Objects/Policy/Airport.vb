' Holds one airport on a policy image as a data-bound object: each scalar field maps to a column
' through DataField and to a serialized member through DataMember. Property setters route through
' the inherited SetFieldValue, passing the DataMember name. The coverage, modifier, aircraft,
' condition and lookup children are exposed as lazily created collections and registered by name
' in a cached Children map. Serialization callbacks switch a blank description to Nothing while
' writing and back to an empty string afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The table key is policy_id, policyimage_num and airport_num. The two KnownType entries let
    ''' the data contract serializer accept Coverage and Condition items inside the child
    ''' collections.
    ''' </summary>
    <Serializable()> _
    <KnownType(GetType(Coverage))> _
    <KnownType(GetType(Condition))> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "Airport")> _
    <DataTable("connection_company", "Airport", "", "policy_id", "policyimage_num", "airport_num")> _
    <Entity("AirportNameLink", "AirportAddressLink", "", "", False, True, True, True, True)> _
    Public Class Airport
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithModifiers
        Implements IPDetObjWithAddedDeletedImageNum
        Implements IPDetObjWithCoverages
        Implements IPDetObjWithDisplayNum
        Implements IPDetObjWithPackageUnitNum
        Implements IObjWithLinkNumber

        ''' <summary>
        ''' The returned name must match the DataMember name of m_AirportNum and the name UnitNum's
        ''' setter passes, since both refer to the same value.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "AirportNum"
        End Function

        ''' <summary>
        ''' Must stay equal to the DataField of m_AirportNum and the last key column in the class's
        ''' DataTable attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "airport_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
            Throw New NotImplementedException()
        End Sub

        ''' <summary>
        ''' Reads through the Coverages property rather than the field, so the helper gets an empty
        ''' collection instead of Nothing when no coverages are loaded.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

        ''' <summary>
        ''' Backs UnitNum; there is no property named AirportNum, only the serialized member and
        ''' column use that name. With EmitDefaultValue:=False, a Nothing here is left out of the
        ''' output, as are zero, False and Nothing values in the other fields.
        ''' </summary>
        <DataField("airport_num")>
        <DataMember(Name:="AirportNum", EmitDefaultValue:=False)>
        Protected m_AirportNum As IdValue

        <DataField("airport_code")>
        <DataMember(Name:="AirportCode", EmitDefaultValue:=False)>
        Protected m_AirportCode As String


        ''' <summary>
        ''' Only the id is stored in a column; the AirportLookup object in m_AirportLookup has a
        ''' DataMember but no DataField.
        ''' </summary>
        <DataField("airportlookup_id")>
        <DataMember(Name:="AirportLookupId", EmitDefaultValue:=False)>
        Protected m_AirportLookupId As Integer

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("airportcategorytype_id")>
        <DataMember(Name:="AirportCategoryTypeId", EmitDefaultValue:=False)>
        Protected m_AirportCategoryTypeId As Integer

        <DataField("airportbusinesstype_id")>
        <DataMember(Name:="AirportBusinessTypeId", EmitDefaultValue:=False)>
        Protected m_AirportBusinessTypeId As Integer


        <DataField("occupancytype_id")>
        <DataMember(Name:="OccupancyTypeId", EmitDefaultValue:=False)>
        Protected m_OccupancyTypeId As Integer

        <DataField("storagetype_id")>
        <DataMember(Name:="StorageTypeId", EmitDefaultValue:=False)>
        Protected m_StorageTypeId As Integer

        ''' <summary>
        ''' Exposed as DisplayNum to meet IPDetObjWithDisplayNum, but serialized and stored under
        ''' the airport-specific name.
        ''' </summary>
        <DataField("airport_display_num")>
        <DataMember(Name:="AirportDisplayNum", EmitDefaultValue:=False)>
        Protected m_AirportDisplayNum As Integer

        <DataField("eff_date")>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        ''' The four premium fields are plain stored values with no calculation in this class; a
        ''' premium of exactly 0 is omitted when serialized and reads back as 0.
        ''' </summary>
        <DataField("premium_fullterm")>
        <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False)>
        Protected m_FullTermPremium As Decimal

        <DataField("premium_written")>
        <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False)>
        Protected m_WrittenPremium As Decimal

        <DataField("premium_chg_written")>
        <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False)>
        Protected m_ChangeInWrittenPremium As Decimal

        <DataField("premium_annual")>
        <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)>
        Protected m_AnnualPremium As Decimal


        ''' <summary>
        ''' Read and written through the IPDetObjWithAddedDeletedImageNum members, so generic code
        ''' can handle these two numbers for any detail object.
        ''' </summary>
        <DataField("added_policyimage_num")>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)>
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)>
        Protected m_DeletedImageNum As Integer

        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("linknumber")>
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)>
        Protected m_LinkNumber As String

        <DataField("package_unit_num")>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue


        ''' <summary>
        ''' Has no DataField, so it is carried when serialized but not mapped to a column of the
        ''' Airport table.
        ''' </summary>
        <DataMember(Name:="AirportLookup", EmitDefaultValue:=False)>
        Protected m_AirportLookup As AirportLookup

        ''' <summary>
        ''' Implements the unit number for IObjWithUnitNum using the airport number field. The
        ''' getter creates an IdValue on first read, so callers never receive Nothing.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements IObjWithUnitNum.UnitNum
            Get
                If m_AirportNum Is Nothing Then m_AirportNum = New IdValue()
                Return m_AirportNum
            End Get
            Set(ByVal value As IdValue)
                ' Passes "AirportNum", the DataMember name, not the property name UnitNum.
                SetFieldValue(Of IdValue)(m_AirportNum, value, "AirportNum", True)
            End Set
        End Property

        Public Property AirportCode() As String
            Get
                Return m_AirportCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AirportCode, value, "AirportCode", True)
            End Set
        End Property


        Public Property AirportLookupId() As Integer
            Get
                Return m_AirportLookupId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AirportLookupId, value, "AirportLookupId", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property AirportCategoryTypeId() As Integer
            Get
                Return m_AirportCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AirportCategoryTypeId, value, "AirportCategoryTypeId", True)
            End Set
        End Property

        Public Property AirportBusinessTypeId() As Integer
            Get
                Return m_AirportBusinessTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AirportBusinessTypeId, value, "AirportBusinessTypeId", True)
            End Set
        End Property

        Public Property OccupancyTypeId() As Integer
            Get
                Return m_OccupancyTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_OccupancyTypeId, value, "OccupancyTypeId", True)
            End Set
        End Property

        Public Property StorageTypeId() As Integer
            Get
                Return m_StorageTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_StorageTypeId, value, "StorageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter names the change "AirportDisplayNum" to match the serialized member, not
        ''' "DisplayNum".
        ''' </summary>
        Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_AirportDisplayNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AirportDisplayNum, value, "AirportDisplayNum", True)
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property
        Public Property FullTermPremium() As Decimal
            Get
                Return m_FullTermPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_FullTermPremium, value, "FullTermPremium", True)
            End Set
        End Property
        Public Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_WrittenPremium, value, "WrittenPremium", True)
            End Set
        End Property

        Public Property ChangeInWrittenPremium() As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_ChangeInWrittenPremium, value, "ChangeInWrittenPremium", True)
            End Set
        End Property
        Public Property AnnualPremium() As Decimal
            Get
                Return m_AnnualPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_AnnualPremium, value, "AnnualPremium", True)
            End Set
        End Property


        Public Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property


        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum, so a missing package unit number reads as a fresh
                ' IdValue.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' The attribute names AirportCoverageLink, four key columns that extend this table's key
        ''' with coverage_num, and six further link columns.
        ''' </summary>
        <LinkTable("AirportCoverageLink", _
            New String() {"policy_id", "policyimage_num", "airport_num", "coverage_num"}, _
            New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "packagepart_num", "pcadded_date", "last_modified_date"})>
        <CoverageExposure(CoverageExposureID.Airport)>
        Public Property Coverages As InsCollection(Of Coverage)
            Get
                ' The data contract serializer does not run constructors or field initializers, so
                ' a collection absent from the input is created here on first read.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)()
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                ' The collection setters, like the AirportLookup setter, pass False as the last
                ' argument, while every scalar setter passes True.
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Modifiers link through AirportModifierLink, keyed by the airport key plus modifier_num,
        ''' with five further columns.
        ''' </summary>
        <LinkTable("AirportModifierLink", _
            New String() {"policy_id", "policyimage_num", "airport_num", "modifier_num"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Modifiers As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
            Get
                If m_Modifiers Is Nothing Then m_Modifiers = New InsCollection(Of Modifier)()
                Return m_Modifiers
            End Get
            Set(ByVal value As InsCollection(Of Modifier))
                SetFieldValue(Of InsCollection(Of Modifier))(m_Modifiers, value, "Modifiers", False)
            End Set
        End Property

        ''' <summary>
        ''' The aircraft link key lists aircraft_num before airport_num, unlike the coverage and
        ''' modifier links, where the airport key comes first.
        ''' </summary>
        <LinkTable("AircraftAirportLink", _
            New String() {"policy_id", "policyimage_num", "aircraft_num", "airport_num"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Aircrafts As InsCollection(Of Aircraft)
            Get
                If m_Aircrafts Is Nothing Then m_Aircrafts = New InsCollection(Of Aircraft)()
                Return m_Aircrafts
            End Get
            Set(ByVal value As InsCollection(Of Aircraft))
                SetFieldValue(Of InsCollection(Of Aircraft))(m_Aircrafts, value, "Aircrafts", False)
            End Set
        End Property

        ''' <summary>
        ''' Has no LinkTable attribute, unlike the other three collections.
        ''' </summary>
        Public Property Conditions As InsCollection(Of Condition)
            Get
                If m_Conditions Is Nothing Then
                    m_Conditions = New InsCollection(Of Condition)()
                End If
                Return m_Conditions
            End Get
            Set(ByVal value As InsCollection(Of Condition))
                SetFieldValue(Of InsCollection(Of Condition))(m_Conditions, value, "Conditions", False)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the collections, this getter does not create a value, so it returns Nothing until
        ''' a lookup is assigned or deserialized.
        ''' </summary>
        Public Property AirportLookup() As AirportLookup
            Get
                Return m_AirportLookup
            End Get
            Set(ByVal value As AirportLookup)
                SetFieldValue(Of AirportLookup)(m_AirportLookup, value, "AirportLookup", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized and without a DataMember, so neither serializer carries it; the Children
        ''' getter rebuilds it after an object is read back.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Airport)
        ''' <summary>
        ''' These collection fields carry DataMember but no DataField, so they travel when
        ''' serialized and are not read from Airport table columns.
        ''' </summary>
        <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
        Protected m_Aircrafts As InsCollection(Of Aircraft)
        <DataMember(Name:="Conditions", EmitDefaultValue:=False)>
        Protected m_Conditions As InsCollection(Of Condition)
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)

        ''' <summary>
        ''' Builds the map once per instance and caches it. The map chains the base class's Children
        ''' and adds five named entries, each with a getter and a setter that work on any Airport
        ''' passed in.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then

                    m_Children = New Children(Of Airport)(MyBase.Children)
                    ' The getter lambdas go through the properties, so reading a collection
                    ' through Children creates an empty one if it was Nothing; reading
                    ' AirportLookup can still yield Nothing.
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    m_Children.Add(Of InsCollection(Of Aircraft))("Aircrafts", Function(x) x.Aircrafts, Sub(x, y) x.Aircrafts = y)
                    m_Children.Add(Of InsCollection(Of Condition))("Conditions", Function(x) x.Conditions, Sub(x, y) x.Conditions = y)
                    m_Children.Add(Of AirportLookup)("AirportLookup", Function(x) x.AirportLookup, Sub(x, y) x.AirportLookup = y)
                End If
                Return m_Children
            End Get
        End Property


        ''' <summary>
        ''' A blank description becomes Nothing before writing, so EmitDefaultValue:=False omits it
        ''' from the output instead of writing an empty or all-space string.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing to undo the Nothing set above. A description of only spaces comes
        ''' back as String.Empty, not its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A description that was missing or blank in the input ends up as String.Empty, so reads
        ''' after deserialization match an object that was never serialized.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_Description)) Then
                m_Description = String.Empty
            End If
        End Sub
    End Class


End Namespace
