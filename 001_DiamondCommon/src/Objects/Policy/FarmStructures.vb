' Defines two policy-detail data objects, a farm structure and the other structures attached to
' it, each mapped column by column to a table through DataField attributes and to a data contract
' through DataMember names. Every setter hands its backing field, the new value, a member name and
' a flag to the inherited SetFieldValue. The flag is True for scalar fields and False for the
' address and collection members. Each class exposes its child members through a lazily built,
' cached Children map of named getter and setter pairs, and a FarmStructure holds its other
' structures, which in turn hold coverages. Serialization callbacks swap blank strings for Nothing
' while writing, then restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

    ''' <summary>
    ''' The object definition for a Farm Structure ( Connection Company )
    ''' </summary>
    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "FarmStructures", "", New String() {"policy_id", "policyimage_num", "location_num", "farmstructures_num"})>
    Partial Public Class FarmStructure
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum

#Region " Protected Data "

        ''' <summary>
        ''' Every member in both classes uses EmitDefaultValue False, so a zero, False or Nothing
        ''' value is left out of the serialized output and the field keeps its type default when
        ''' that member is absent on reading.
        ''' </summary>
        <DataField("location_num"), DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Protected m_LocationNum As Integer

        ''' <summary>
        ''' The structure's own number, exposed as UnitNum and one of the key columns named in the
        ''' DataTable attribute, so two structures on the same policy image and location are told
        ''' apart by this value.
        ''' </summary>
        <DataField("farmstructures_num"), DataMember(Name:="FarmStructuresNum", EmitDefaultValue:=False)>
        Protected m_FarmStructuresNum As IdValue

        ''' <summary>
        ''' Kept apart from the unit number so the number shown for a structure can differ from its
        ''' identifying number; exposed through DisplayNum.
        ''' </summary>
        <DataField("farmstructures_display_num"), DataMember(Name:="FarmStructuresDisplayNum", EmitDefaultValue:=False)>
        Protected m_FarmStructuresDisplayNum As Integer

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Created on first read by PackageUnitNum, so it stays Nothing until that getter runs or a
        ''' value is assigned.
        ''' </summary>
        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        <DataField("on_premises"), DataMember(Name:="OnPremises", EmitDefaultValue:=False)>
        Protected m_OnPremises As Boolean

        <DataField("protectionclass_id"), DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)>
        Protected m_ProtectionClassId As Integer

        <DataField("farmdescriptiontype_id"), DataMember(Name:="FarmDescriptionTypeId", EmitDefaultValue:=False)>
        Protected m_FarmDescriptionTypeId As Integer

        <DataField("farmconstructiontype_id"), DataMember(Name:="FarmConstructionTypeId", EmitDefaultValue:=False)>
        Protected m_FarmConstructionTypeId As Integer

        <DataField("replacement_cost"), DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)>
        Protected m_ReplacementCost As Boolean

        <DataField("earthquake"), DataMember(Name:="Earthquake", EmitDefaultValue:=False)>
        Protected m_Earthquake As Boolean

        <DataField("earthquake_premium"), DataMember(Name:="EarthquakePremium", EmitDefaultValue:=False)>
        Protected m_EarthquakePremium As Decimal

        <DataField("deductible"), DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Protected m_Deductible As Decimal

        <DataField("limit"), DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As Decimal

        <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Protected m_Premium As Decimal

        <DataField("premium_annual"), DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
        Protected m_PremiumAnnual As Decimal

        <DataField("premium_guaranteed_rate_period"), DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        <DataField("earthquake_premium_annual"), DataMember(Name:="EarthquakePremiumAnnual", EmitDefaultValue:=False)>
        Protected m_EarthquakePremiumAnnual As Decimal

        <DataField("earthquake_premium_guaranteed_rate_period"), DataMember(Name:="EarthquakePremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_EarthquakePremiumGuaranteedRatePeriod As Decimal

        ''' <summary>
        ''' Normalized by the serialization callbacks at the end of the class, so after any
        ''' serialize or deserialize pass it holds a string, never Nothing.
        ''' </summary>
        <DataField("calc"), DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String

        <DataField("farm_questionnaire"), DataMember(Name:="FarmQuestionnaire", EmitDefaultValue:=False)>
        Protected m_FarmQuestionnaire As Boolean

        ''' <summary>
        ''' Carries no DataField, so it is not a column of the structures table; its storage is
        ''' described by the LinkTable attribute on the Address property.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)>
        Protected m_Address As Address

        ''' <summary>
        ''' Marked NonSerialized and given no DataMember, so neither serializer writes it; after
        ''' deserialization it is Nothing and the Children getter rebuilds it on first access.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of FarmStructure)
        ''' <summary>
        ''' Like the address, stored through a link table declared on the property rather than as a
        ''' column here.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        ''' <summary>
        ''' Neither this field nor its property carries a DataField or LinkTable attribute; the
        ''' nested rows reach other code through the Children map and the data contract.
        ''' </summary>
        <DataMember(Name:="FarmStructureOtherStructures", EmitDefaultValue:=False)>
        Protected m_FarmStructureOtherStructures As InsCollection(Of FarmStructuresOtherStructure)


#End Region

        ''' <summary>
        ''' Sets nothing, so every IdValue, address and collection field starts as Nothing and is
        ''' filled in lazily by its getter.
        ''' </summary>
        Public Sub New()


        End Sub


#Region " Public Properties "

        ''' <summary>
        ''' Returns the DataMember name of m_FarmStructuresNum, the same name UnitNum passes to
        ''' SetFieldValue; it must stay in step with that attribute.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "FarmStructuresNum"
        End Function

        ''' <summary>
        ''' Column-side partner of ParentUnitNumPropertyName: matches the DataField of
        ''' m_FarmStructuresNum, and both strings have to change together if that field is renamed.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "farmstructures_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Public Property LocationNum As Integer
            Get
                Return m_LocationNum
            End Get
            Set(value As Integer)
                ' The string passed to SetFieldValue is the DataMember name of the field, not
                ' always the property name; for example UnitNum passes FarmStructuresNum. A
                ' renamed member must keep these strings matching its attributes.
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by m_FarmStructuresNum, so reading UnitNum and reading the structure number are
        ''' the same value.
        ''' </summary>
        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Creating the IdValue here assigns the field directly, without SetFieldValue, so
                ' a first read never returns Nothing and does not go through the setter path.
                If m_FarmStructuresNum Is Nothing Then m_FarmStructuresNum = New IdValue
                Return m_FarmStructuresNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_FarmStructuresNum, value, "FarmStructuresNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Reads and writes the display number field, not the unit number, so changing one leaves
        ''' the other untouched.
        ''' </summary>
        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_FarmStructuresDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmStructuresDisplayNum, value, "FarmStructuresDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Part of the package-unit contract together with PackageUnitNum and the two ParentUnitNum
        ''' functions above.
        ''' </summary>
        Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy creation as UnitNum: the placeholder IdValue is assigned straight to
                ' the field, bypassing SetFieldValue.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property OnPremises As Boolean
            Get
                Return m_OnPremises
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OnPremises, value, "OnPremises", True)
            End Set
        End Property

        Public Property ProtectionClassId As Integer
            Get
                Return m_ProtectionClassId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ProtectionClassId, value, "ProtectionClassId", True)
            End Set
        End Property

        Public Property FarmDescriptionTypeId As Integer
            Get
                Return m_FarmDescriptionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmDescriptionTypeId, value, "FarmDescriptionTypeId", True)
            End Set
        End Property

        Public Property FarmConstructionTypeId As Integer
            Get
                Return m_FarmConstructionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmConstructionTypeId, value, "FarmConstructionTypeId", True)
            End Set
        End Property

        Public Property ReplacementCost As Boolean
            Get
                Return m_ReplacementCost
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReplacementCost, value, "ReplacementCost", True)
            End Set
        End Property

        Public Property Earthquake As Boolean
            Get
                Return m_Earthquake
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Earthquake, value, "Earthquake", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of the Earthquake flag; setting Earthquake to False does not clear
        ''' this premium anywhere in this class.
        ''' </summary>
        Public Property EarthquakePremium As Decimal
            Get
                Return m_EarthquakePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremium, value, "EarthquakePremium", True)
            End Set
        End Property

        Public Property Deductible As Decimal
            Get
                Return m_Deductible
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Deductible, value, "Deductible", True)
            End Set
        End Property

        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Limit, value, "Limit", True)
            End Set
        End Property

        ''' <summary>
        ''' Premium, PremiumAnnual and PremiumGuaranteedRatePeriod are three separate stored values;
        ''' nothing in this class derives one from another, so each has to be set on its own.
        ''' </summary>
        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property EarthquakePremiumAnnual As Decimal
            Get
                Return m_EarthquakePremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremiumAnnual, value, "EarthquakePremiumAnnual", True)
            End Set
        End Property

        Public Property EarthquakePremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_EarthquakePremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremiumGuaranteedRatePeriod, value, "EarthquakePremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property Calc As String
            Get
                ' On a newly constructed object this returns Nothing until a value is set or a
                ' serialization callback runs, after which it is at least String.Empty.
                Return m_Calc
            End Get
            Set(value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        Public Property FarmQuestionnaire As Boolean
            Get
                Return m_FarmQuestionnaire
            End Get
            Set(value As Boolean)
                SetFieldValue(m_FarmQuestionnaire, value, "FarmQuestionnaire", True)
            End Set
        End Property

        ''' <summary>
        ''' The address is stored through the FarmStructuresAddressLink table, keyed by the
        ''' structure's four key columns plus address_id; the second array lists the further columns
        ''' that link table carries.
        ''' </summary>
        <LinkTable("FarmStructuresAddressLink", New String() {"policy_id", "policyimage_num", "location_num", "farmstructures_num", "address_id"},
             New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Address As Address
            Get
                If m_Address Is Nothing Then
                    ' A placeholder address is built on first read so callers can set its fields
                    ' without a null check.
                    m_Address = New Address
                    ' Called on the placeholder right after construction, unlike the lazy
                    ' collections below, so the address that exists only because it was read does
                    ' not begin in a changed state.
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(value As Address)
                ' Object and collection setters pass False as the last SetFieldValue argument,
                ' where every scalar setter passes True.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' Additional interests go through their own link table, keyed by the structure keys plus
        ''' additionalinterest_num, with the same extra columns as the address link.
        ''' </summary>
        <LinkTable("FarmStructuresAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "location_num", "farmstructures_num", "additionalinterest_num"},
             New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
            Get
                ' An empty collection is created on first read, so callers can add items without
                ' assigning a collection first.
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)
                Return m_AdditionalInterests
            End Get
            Set(value As InsCollection(Of AdditionalInterest))
                SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        Public Property FarmStructureOtherStructures As InsCollection(Of FarmStructuresOtherStructure)
            Get
                ' Same lazy creation as AdditionalInterests; the new collection is assigned
                ' directly, not through SetFieldValue.
                If m_FarmStructureOtherStructures Is Nothing Then m_FarmStructureOtherStructures = New InsCollection(Of FarmStructuresOtherStructure)
                Return m_FarmStructureOtherStructures
            End Get
            Set(value As InsCollection(Of FarmStructuresOtherStructure))
                SetFieldValue(m_FarmStructureOtherStructures, value, "FarmStructureOtherStructures", False)
            End Set
        End Property


        ''' <summary>
        ''' Built once and cached in m_Children; because that field is not serialized, the map is
        ''' rebuilt lazily after an object is deserialized.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' The base class's Children is passed into the constructor, so the map starts
                    ' from the base entries and adds this class's three on top.
                    m_Children = New Children(Of FarmStructure)(MyBase.Children)
                    ' Each entry reads and writes through the public property, so reading an entry
                    ' triggers lazy creation and writing goes through SetFieldValue; the entry
                    ' names match the property names.
                    m_Children.Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                    m_Children.Add("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add("FarmStructureOtherStructures", Function(x) x.FarmStructureOtherStructures, Sub(x, y) x.FarmStructureOtherStructures = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region


#Region "Serialization Methods"
        ''' <summary>
        ''' Runs before either serializer writes the object, and turns an empty or whitespace-only
        ''' Calc into Nothing so that EmitDefaultValue False leaves the member out.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Example: a Calc of three spaces becomes Nothing here and then String.Empty in
            ' OnSerializedMethod, so whitespace-only text is not preserved across a write.
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
        End Sub
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Puts the in-memory object back to a non-null string once writing ends; the field is
            ' set directly, so this change does not pass through SetFieldValue.
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' A Calc omitted by the writer is absent on reading and leaves the field Nothing; this
            ' turns it into String.Empty so readers always see a string.
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub
#End Region

    End Class

    <Serializable>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), DataTable("Connection_Company", "FarmStructuresOtherStructures", "", New String() {"policy_id", "policyimage_num", "location_num", "farmstructures_num", "farmstructuresotherstructures_num"})>
    Partial Public Class FarmStructuresOtherStructure
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithPackageUnitNum


#Region " Protected Data "

        ''' <summary>
        ''' A plain Integer holding the owning structure's number, not this row's identity; it is
        ''' the key column that ties each other-structure row to its parent.
        ''' </summary>
        <DataField("farmstructures_num"), DataMember(Name:="FarmStructuresNum", EmitDefaultValue:=False)>
        Protected m_FarmStructuresNum As Integer

        ''' <summary>
        ''' This row's own number, exposed as UnitNum and the last key column in the DataTable
        ''' attribute.
        ''' </summary>
        <DataField("farmstructuresotherstructures_num"), DataMember(Name:="FarmStructuresOtherStructuresNum", EmitDefaultValue:=False)>
        Protected m_FarmStructuresOtherStructuresNum As IdValue

        ''' <summary>
        ''' Shown number for the row, separate from the identifying number in
        ''' m_FarmStructuresOtherStructuresNum.
        ''' </summary>
        <DataField("farmstructuresotherstructures_display_num"), DataMember(Name:="FarmStructuresOtherStructuresDisplayNum", EmitDefaultValue:=False)>
        Protected m_FarmStructuresOtherStructuresDisplayNum As Integer

        <DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Integer

        <DataField("package_unit_num"), DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
        Protected m_PackageUnitNum As IdValue

        <DataField("farmdescriptiontype_id"), DataMember(Name:="FarmDescriptionTypeId", EmitDefaultValue:=False)>
        Protected m_FarmDescriptionTypeId As Integer

        <DataField("farmconstructiontype_id"), DataMember(Name:="FarmConstructionTypeId", EmitDefaultValue:=False)>
        Protected m_FarmConstructionTypeId As Integer

        ''' <summary>
        ''' Normalized by the serialization callbacks together with m_Calc, so both end up as
        ''' strings after any serialize or deserialize pass.
        ''' </summary>
        <DataField("description"), DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("replacement_cost"), DataMember(Name:="ReplacementCost", EmitDefaultValue:=False)>
        Protected m_ReplacementCost As Boolean

        <DataField("earthquake"), DataMember(Name:="Earthquake", EmitDefaultValue:=False)>
        Protected m_Earthquake As Boolean

        <DataField("earthquake_premium"), DataMember(Name:="EarthquakePremium", EmitDefaultValue:=False)>
        Protected m_EarthquakePremium As Decimal

        <DataField("deductible"), DataMember(Name:="Deductible", EmitDefaultValue:=False)>
        Protected m_Deductible As Decimal

        <DataField("limit"), DataMember(Name:="Limit", EmitDefaultValue:=False)>
        Protected m_Limit As Decimal

        <DataField("premium"), DataMember(Name:="Premium", EmitDefaultValue:=False)>
        Protected m_Premium As Decimal

        <DataField("premium_annual"), DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
        Protected m_PremiumAnnual As Decimal

        <DataField("premium_guaranteed_rate_period"), DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        <DataField("earthquake_premium_annual"), DataMember(Name:="EarthquakePremiumAnnual", EmitDefaultValue:=False)>
        Protected m_EarthquakePremiumAnnual As Decimal

        <DataField("earthquake_premium_guaranteed_rate_period"), DataMember(Name:="EarthquakePremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
        Protected m_EarthquakePremiumGuaranteedRatePeriod As Decimal

        <DataField("calc"), DataMember(Name:="Calc", EmitDefaultValue:=False)>
        Protected m_Calc As String

        ''' <summary>
        ''' Not serialized by either serializer; the Children getter rebuilds it after
        ''' deserialization.
        ''' </summary>
        <NonSerialized>
        Private m_Children As Children(Of FarmStructuresOtherStructure)
        ''' <summary>
        ''' Stored through the coverage link table declared on the Coverages property, not as a
        ''' column of this table.
        ''' </summary>
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)


#End Region

        ''' <summary>
        ''' Leaves all IdValue and collection fields as Nothing until their getters run.
        ''' </summary>
        Public Sub New()


        End Sub


#Region " Public Properties "

        ''' <summary>
        ''' Here the name points at a real parent value: FarmStructuresNum in this class holds the
        ''' owning structure's number, and the string matches both the property and its DataMember
        ''' name.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
            Return "FarmStructuresNum"
        End Function

        ''' <summary>
        ''' Matches the DataField of m_FarmStructuresNum, the parent key column; keep it in step
        ''' with that attribute.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
            Return "farmstructures_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Holds the parent structure's number; it must equal the UnitNum of the owning
        ''' FarmStructure for the row's key to point at that structure.
        ''' </summary>
        Public Property FarmStructuresNum As Integer
            Get
                Return m_FarmStructuresNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmStructuresNum, value, "FarmStructuresNum", True)
            End Set
        End Property

        Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' First read creates an empty IdValue directly in the field, so UnitNum never
                ' returns Nothing.
                If m_FarmStructuresOtherStructuresNum Is Nothing Then m_FarmStructuresOtherStructuresNum = New IdValue
                Return m_FarmStructuresOtherStructuresNum
            End Get
            Set(value As IdValue)
                ' The name passed is the DataMember name FarmStructuresOtherStructuresNum, not
                ' UnitNum.
                SetFieldValue(m_FarmStructuresOtherStructuresNum, value, "FarmStructuresOtherStructuresNum", True)
            End Set
        End Property


        Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_FarmStructuresOtherStructuresDisplayNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmStructuresOtherStructuresDisplayNum, value, "FarmStructuresOtherStructuresDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Lazy placeholder, assigned without going through SetFieldValue.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property FarmDescriptionTypeId As Integer
            Get
                Return m_FarmDescriptionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmDescriptionTypeId, value, "FarmDescriptionTypeId", True)
            End Set
        End Property

        Public Property FarmConstructionTypeId As Integer
            Get
                Return m_FarmConstructionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_FarmConstructionTypeId, value, "FarmConstructionTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Can return Nothing on a new object until it is set or a serialization callback replaces
        ''' Nothing with String.Empty.
        ''' </summary>
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property ReplacementCost As Boolean
            Get
                Return m_ReplacementCost
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReplacementCost, value, "ReplacementCost", True)
            End Set
        End Property

        Public Property Earthquake As Boolean
            Get
                Return m_Earthquake
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Earthquake, value, "Earthquake", True)
            End Set
        End Property

        ''' <summary>
        ''' Kept separately from the Earthquake flag and from the premium fields; nothing here
        ''' recalculates it.
        ''' </summary>
        Public Property EarthquakePremium As Decimal
            Get
                Return m_EarthquakePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremium, value, "EarthquakePremium", True)
            End Set
        End Property

        Public Property Deductible As Decimal
            Get
                Return m_Deductible
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Deductible, value, "Deductible", True)
            End Set
        End Property

        Public Property Limit As Decimal
            Get
                Return m_Limit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Limit, value, "Limit", True)
            End Set
        End Property

        Public Property Premium As Decimal
            Get
                Return m_Premium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        ''' <summary>
        ''' Annual and guaranteed-rate-period premiums are stored as given; none is computed from
        ''' Premium in this class.
        ''' </summary>
        Public Property PremiumAnnual As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property EarthquakePremiumAnnual As Decimal
            Get
                Return m_EarthquakePremiumAnnual
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremiumAnnual, value, "EarthquakePremiumAnnual", True)
            End Set
        End Property

        Public Property EarthquakePremiumGuaranteedRatePeriod As Decimal
            Get
                Return m_EarthquakePremiumGuaranteedRatePeriod
            End Get
            Set(value As Decimal)
                SetFieldValue(m_EarthquakePremiumGuaranteedRatePeriod, value, "EarthquakePremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property Calc As String
            Get
                Return m_Calc
            End Get
            Set(value As String)
                SetFieldValue(m_Calc, value, "Calc", True)
            End Set
        End Property

        ''' <summary>
        ''' Coverages are stored through FarmStructuresOtherStructuresCoverage, keyed by the five
        ''' row keys plus coverage_num; its extra columns include coveragecode_id in addition to
        ''' those used by the structure links.
        ''' </summary>
        <LinkTable("FarmStructuresOtherStructuresCoverage", New String() {"policy_id", "policyimage_num", "location_num", "farmstructures_num", "farmstructuresotherstructures_num", "coverage_num"},
             New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Coverages As InsCollection(Of Coverage)
            Get
                ' Empty collection created on first read, so items can be added without assigning
                ' a collection.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
                Return m_Coverages
            End Get
            Set(value As InsCollection(Of Coverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Built once per object; the base class's entries are passed in and a single Coverages
        ''' entry is added.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of FarmStructuresOtherStructure)(MyBase.Children)
                    ' The entry name matches the property name, and the lambdas go through the
                    ' property so lazy creation and SetFieldValue both apply.
                    m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region


#Region "Serialization Methods"
        ''' <summary>
        ''' Both strings are cleared to Nothing when empty or whitespace-only, so EmitDefaultValue
        ''' False drops them from the output.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
        End Sub
        ''' <summary>
        ''' Restores both strings to String.Empty after writing; for example a Description of two
        ''' spaces comes back as an empty string, not the spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub
        ''' <summary>
        ''' Members left out by the writer arrive as Nothing; both are set to String.Empty so
        ''' readers always get a string.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_Calc Is Nothing Then m_Calc = String.Empty
        End Sub
#End Region

    End Class
End Namespace
