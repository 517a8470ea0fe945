' Holds one aircraft listed on an insurance policy image as a row keyed by policy_id,
' policyimage_num and aircraft_num, with its premiums, hull figures, damage history and make/model
' details. Each field pairs a DataField column name for table mapping with a DataMember name for
' data-contract serialization, and every property setter routes through the inherited
' SetFieldValue using that DataMember name. Coverages, modifiers, uses, additional interests and
' conditions are lazily created collections, and the Children registry exposes them, with the
' make/model object, through getter and setter lambdas. The serialization callbacks turn empty
' strings and an empty effective date into Nothing just before writing, so EmitDefaultValue:=False
' leaves them out. They turn them back into empty values after writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Ralrolor.RuleEngine.Common

Namespace Objects.Policy

    ''' <summary>
    '''     Insurance Policy Aircraft.
    ''' </summary>
    <Serializable()>
    <KnownType(GetType(Coverage))>
    <KnownType(GetType(AircraftUse))>
    <KnownType(GetType(Condition))>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "Aircraft")>
    <DataTable("connection_company", "Aircraft", "", New String() {"policy_id", "policyimage_num", "aircraft_num"})>
    Partial Public Class Aircraft
        Inherits InsPolicyDetailTableObject
        Implements IObjWithLinkNumber
        Implements IPDetObjWithModifiers
        Implements IPDetObjWithAddedDeletedImageNum
        Implements IPDetObjWithCoverages
        Implements IPDetObjWithDisplayNum
        Implements IPDetObjWithPackageUnitNum

#Region "Data Fields"

        ''' <summary>
        '''     Unit Number.
        ''' </summary>
        <DataMember(Name:="AircraftNum", EmitDefaultValue:=False), DataField("aircraft_num")>
        Protected m_AircraftNum As IdValue

        ''' <summary>
        ''' Part number within a package; its DataMember name doubles as the key passed to
        ''' SetFieldValue in the PackagePartNum setter.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), DataField("packagepart_num")>
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' Unit number of the package unit this aircraft belongs to; left Nothing until first read,
        ''' when the PackageUnitNum getter creates it.
        ''' </summary>
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False), DataField("package_unit_num")>
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        '''     Link Number.
        ''' </summary>
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False), DataField("linknumber")>
        Protected m_LinkNumber As String


        ''' <summary>
        '''     Effective date
        ''' </summary>
        <DataMember(Name:="EffectiveDate", EmitDefaultValue:=False), DataField("eff_date")>
        Protected m_EffectiveDate As InsDateTime

        ''' <summary>
        '''     Full Term Premium.
        ''' </summary>
        <DataMember(Name:="FullTermPremium", EmitDefaultValue:=False), DataField("premium_fullterm")>
        Protected m_FullTermPremium As Decimal

        ''' <summary>
        '''     Written Premium.
        ''' </summary>
        <DataMember(Name:="WrittenPremium", EmitDefaultValue:=False), DataField("premium_written")>
        Protected m_WrittenPremium As Decimal

        ''' <summary>
        '''     Change In Written Premium
        ''' </summary>
        <DataMember(Name:="ChangeInWrittenPremium", EmitDefaultValue:=False), DataField("premium_chg_written")>
        Protected m_ChangeInWrittenPremium As Decimal

        ''' <summary>
        '''     The Aircraft Display Number
        ''' </summary>
        <DataMember(Name:="AircraftDisplayNum", EmitDefaultValue:=False), DataField("aircraft_display_num")>
        Protected m_AircraftDisplayNum As Int32

        ''' <summary>
        ''' Annual premium, kept next to the full-term and written premiums; no code in this class
        ''' derives one premium from another.
        ''' </summary>
        <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False), DataField("premium_annual")>
        Protected m_AnnualPremium As Decimal
        

        ''' <summary>
        '''     Tail Number
        ''' </summary>
        <DataMember(Name:="TailNumber", EmitDefaultValue:=False), DataField("tail_number")>
        Protected m_TailNumber As String = String.Empty

        ''' <summary>
        '''     The Year of Manufacture
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False), DataField("year")>
        Protected m_Year As Int16

        ''' <summary>
        ''' Seat count as Int16; the serialized name and the setter key are both "Seats".
        ''' </summary>
        <DataMember(Name:="Seats", EmitDefaultValue:=False), DataField("seats")>
        Protected m_Seats As Int16

        ''' <summary>
        ''' Seating capacity type id, stored beside the raw seat count; nothing here checks that the
        ''' two agree.
        ''' </summary>
        <DataMember(Name:="SeatingCapacityTypeId", EmitDefaultValue:=False), DataField("seatingcapacitytype_id")>
        Protected m_SeatingCapacityTypeId As Integer

        ''' <summary>
        ''' Id of the make/model entry, stored separately from the AircraftMakeModel object further
        ''' down; setting one does not update the other in this class.
        ''' </summary>
        <DataMember(Name:="AircraftMakeModelId", EmitDefaultValue:=False), DataField("aircraftmakemodel_id")>
        Protected m_AircraftMakeModelId As Integer

        ''' <summary>
        ''' Serial number has no initializer and the serialization callbacks never touch it, so
        ''' unlike TailNumber or Make its getter can return Nothing.
        ''' </summary>
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False), DataField("serial_number")>
        Protected m_SerialNumber As String

        ''' <summary>
        '''     Model of Aircraft
        ''' </summary>
        <DataMember(Name:="Model", EmitDefaultValue:=False), DataField("model")>
        Protected m_Model As String

        ''' <summary>
        '''     Make of Aircraft
        ''' </summary>
        <DataMember(Name:="Make", EmitDefaultValue:=False), DataField("make")>
        Protected m_Make As String

        ''' <summary>
        '''     Not needed for the user interface as displaystring field in comboboxes
        ''' </summary>
        <DataMember(Name:="Code", EmitDefaultValue:=False)>
        Protected m_Code As String

        ''' <summary>
        '''     Aircraft Description
        ''' </summary>
        <DataMember(Name:="Description", EmitDefaultValue:=False), DataField("dscr")>
        Protected m_Description As String

        ''' <summary>
        ''' Hull value is a whole-number Int32, while the hull rate beside it is Decimal; this class
        ''' does no rating arithmetic with either.
        ''' </summary>
        <DataMember(Name:="HullValue", EmitDefaultValue:=False), DataField("hull_value")>
        Protected m_HullValue As Int32

        ''' <summary>
        ''' Hull rate as a Decimal, mapped to the hull_rate column.
        ''' </summary>
        <DataMember(Name:="HullRate", EmitDefaultValue:=False), DataField("hull_rate")>
        Protected m_HullRate As Decimal

        ''' <summary>
        ''' Whether the aircraft has prior damage; the column is has_prior_damage but the serialized
        ''' name and setter key are "Damage".
        ''' </summary>
        <DataMember(Name:="Damage", EmitDefaultValue:=False), DataField("has_prior_damage")>
        Protected m_Damage As Boolean

        ''' <summary>
        ''' Damage remarks start as String.Empty; before serializing, a value that is only
        ''' whitespace becomes Nothing and is then omitted from output.
        ''' </summary>
        <DataMember(Name:="DamageRemarks", EmitDefaultValue:=False), DataField("damage_remarks")>
        Protected m_DamageRemarks As String = String.Empty

        ''' <summary>
        ''' Yes/no id for damage, kept alongside the Boolean Damage flag; no code in this class
        ''' keeps the two in step.
        ''' </summary>
        <DataMember(Name:="DamageYesNoId", EmitDefaultValue:=False), DataField("damage_yesno_id")>
        Protected m_DamageYesNoId As Int32

        ''' <summary>
        ''' Policy Image Number on which the Aircraft was added.
        ''' </summary>
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False), DataField("added_policyimage_num")>
        Protected m_AddedImageNum As Int32

        ''' <summary>
        ''' Policy Image Number on which the Aircraft was deleted.
        ''' </summary>
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False), DataField("deleted_policyimage_num")>
        Protected m_DeletedImageNum As Int32

        ''' <summary>
        '''     Aircraft make and model.
        ''' </summary>
        <DataMember(Name:="AircraftMakeModel", EmitDefaultValue:=False)>
        Protected m_AircraftMakeModel As AircraftMakeModel

#End Region

#Region "Non Data Fields"

        ''' <summary>
        ''' This field and the others in this region have a DataMember but no DataField, so they
        ''' travel in serialized form without being tied to a column name.
        ''' </summary>
        <DataMember(Name:="IndividualRiskFiling", EmitDefaultValue:=False)>
        Protected m_IndividualRiskFiling As Boolean

        ''' <summary>
        ''' Individual risk premium is held as a whole-number Int32, unlike the Decimal premiums in
        ''' the data fields.
        ''' </summary>
        <DataMember(Name:="IndividualRiskPremium", EmitDefaultValue:=False)>
        Protected m_IndividualRiskPremium As Int32

        ''' <summary>
        ''' Starts as String.Empty, but the serialization callbacks do not cover it, so a
        ''' deserialized object missing this member holds Nothing.
        ''' </summary>
        <DataMember(Name:="IndividualRiskDescription", EmitDefaultValue:=False)>
        Protected m_IndividualRiskDescription As String = String.Empty

        ''' <summary>
        ''' Serialized as "PassengerLiabilityType" without the Id suffix; the setter passes the same
        ''' string, so renaming either side alone breaks the match.
        ''' </summary>
        <DataMember(Name:="PassengerLiabilityType", EmitDefaultValue:=False)>
        Protected m_PassengerLiabilityTypeId As Byte

        ''' <summary>
        ''' The spelling "Descrition" is part of the DataMember name and the setter key, so
        ''' correcting it changes the serialized contract for existing data.
        ''' </summary>
        <DataMember(Name:="PassengerLiabilityDescrition", EmitDefaultValue:=False)>
        Protected m_PassengerLiabilityDescrition As String = String.Empty

#End Region

#Region "Join Fields"

        ''' <summary>
        ''' Use type id mapped to aircraftusetype_id, the same column name that ends the key list of
        ''' the AircraftAircraftUseTypeLink link table on AircraftUses.
        ''' </summary>
        <DataMember(Name:="AircraftUseTypeId", EmitDefaultValue:=False), DataField("aircraftusetype_id")>
        Protected m_AircraftUseTypeId As Int32

#End Region

#Region "Properties"

        ''' <summary>
        '''     Unit Number Property.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Creates the unit number on first read and stores it straight into the field
                ' without going through SetFieldValue, so callers never get Nothing.
                If m_AircraftNum Is Nothing Then m_AircraftNum = New IdValue
                Return m_AircraftNum
            End Get
            Set(ByVal Value As IdValue)
                ' The key passed is "AircraftNum", the DataMember name, not the property name
                ' UnitNum; ParentUnitNumPropertyName returns the same string.
                SetFieldValue(m_AircraftNum, Value, "AircraftNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Has no lazy creation because the value is a plain Int32 that defaults to 0.
        ''' </summary>
        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy pattern as UnitNum: the first read stores a fresh IdValue directly in
                ' the field.
                If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Link number has no initializer and no callback handling, so it may be Nothing.
        ''' </summary>
        Public Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(value As String)
                SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The effective date is the one non-string field that the serialization callbacks adjust,
        ''' through IsEmpty, SetToNothing and SetToEmpty.
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate", True)
            End Set
        End Property


        Public Property FullTermPremium() As Decimal
            Get
                Return m_FullTermPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_FullTermPremium, value, "FullTermPremium", True)
            End Set
        End Property

        Public Property WrittenPremium() As Decimal
            Get
                Return m_WrittenPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_WrittenPremium, value, "WrittenPremium", True)
            End Set
        End Property

        Public Property ChangeInWrittenPremium() As Decimal
            Get
                Return m_ChangeInWrittenPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ChangeInWrittenPremium, value, "ChangeInWrittenPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements the interface's DisplayNum but is backed by m_AircraftDisplayNum, and the
        ''' setter key "AircraftDisplayNum" follows the DataMember name.
        ''' </summary>
        Public Property DisplayNum() As System.Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_AircraftDisplayNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_AircraftDisplayNum, value, "AircraftDisplayNum", True)
            End Set
        End Property

        Public Property AnnualPremium() As Decimal
            Get
                Return m_AnnualPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AnnualPremium, value, "AnnualPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Tail number starts as String.Empty, and the callbacks restore that after serializing or
        ''' deserializing, so readers see String.Empty rather than Nothing.
        ''' </summary>
        Public Property TailNumber() As String
            Get
                Return m_TailNumber
            End Get
            Set(value As String)
                SetFieldValue(m_TailNumber, value, "TailNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Year of manufacture as Int16; it is also the first part of DisplayString.
        ''' </summary>
        Public Property Year() As Int16
            Get
                Return m_Year
            End Get
            Set(value As Short)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Seats() As Int16
            Get
                Return m_Seats
            End Get
            Set(value As Short)
                SetFieldValue(m_Seats, value, "Seats", True)
            End Set
        End Property

        Public Property SeatingCapacityTypeId() As Int32
            Get
                Return m_SeatingCapacityTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_SeatingCapacityTypeId, value, "SeatingCapacityTypeId", True)
            End Set
        End Property

        Public Property AircraftMakeModelId() As Int32
            Get
                Return m_AircraftMakeModelId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AircraftMakeModelId, value, "AircraftMakeModelId", True)
            End Set
        End Property

        Public Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set(value As String)
                SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property

        Public Property Code() As String
            Get
                Return m_Code
            End Get
            Set(value As String)
                SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property

        ''' <summary>
        ''' Description maps to the dscr column; the callbacks make an empty value Nothing before
        ''' writing and String.Empty afterwards.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property HullValue() As Int32
            Get
                Return m_HullValue
            End Get
            Set(value As Int32)
                SetFieldValue(m_HullValue, value, "HullValue", True)
            End Set
        End Property

        Public Property HullRate() As Decimal
            Get
                Return m_HullRate
            End Get
            Set(value As Decimal)
                SetFieldValue(m_HullRate, value, "HullRate", True)
            End Set
        End Property

        Public Property Damage() As Boolean
            Get
                Return m_Damage
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Damage, value, "Damage", True)
            End Set
        End Property

        Public Property DamageRemarks() As String
            Get
                Return m_DamageRemarks
            End Get
            Set(value As String)
                SetFieldValue(m_DamageRemarks, value, "DamageRemarks", True)
            End Set
        End Property

        Public Property DamageYesNoId() As Int32
            Get
                Return m_DamageYesNoId
            End Get
            Set(value As Int32)
                SetFieldValue(m_DamageYesNoId, value, "DamageYesNoId", True)
            End Set
        End Property
        
        ''' <summary>
        ''' Image number on which the aircraft was added; together with DeletedImageNum it satisfies
        ''' IPDetObjWithAddedDeletedImageNum.
        ''' </summary>
        Public Property AddedImageNum() As Int32 Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Image number on which the aircraft was deleted; it is a plain Int32, so an unset value
        ''' reads as 0.
        ''' </summary>
        Public Property DeletedImageNum() As Int32 Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        '''     Aircraft make and model.
        ''' </summary>
        Public Property AircraftMakeModel() As AircraftMakeModel
            Get
                ' Not lazily created: the getter returns Nothing until a value is assigned or
                ' loaded.
                Return m_AircraftMakeModel
            End Get
            Set(value As AircraftMakeModel)
                ' Passes False as the last SetFieldValue argument, as the Coverages, Modifiers,
                ' AdditionalInterests and Conditions setters do, whereas the scalar setters pass
                ' True.
                SetFieldValue(m_AircraftMakeModel, value, "AircraftMakeModel", False)
            End Set
        End Property


        ''' <summary>
        ''' Built on every read from Year, Make and Model, and not stored or serialized.
        ''' </summary>
        Public ReadOnly Property DisplayString() As String
            Get
                ' With Year 1998, Make "X" and Model "Y" the result is "1998 X Y"; with nothing
                ' set it is "0" followed by two spaces, because String.Format writes Nothing as an
                ' empty string.
                Return String.Format("{0} {1} {2}", Year, Make, Model)
            End Get

        End Property

        Public Property IndividualRiskFiling() As Boolean
            Get
                Return m_IndividualRiskFiling
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IndividualRiskFiling, value, "IndividualRiskFiling", True)
            End Set
        End Property

        Public Property IndividualRiskPremium() As Int32
            Get
                Return m_IndividualRiskPremium
            End Get
            Set(value As Int32)
                SetFieldValue(m_IndividualRiskPremium, value, "IndividualRiskPremium", True)
            End Set
        End Property

        Public Property IndividualRiskDescription() As String
            Get
                Return m_IndividualRiskDescription
            End Get
            Set(value As String)
                SetFieldValue(m_IndividualRiskDescription, value, "IndividualRiskDescription", True)
            End Set
        End Property


        Public Property PassengerLiabilityTypeId() As Byte
            Get
                Return m_PassengerLiabilityTypeId
            End Get
            Set(value As Byte)
                ' The key "PassengerLiabilityType" matches the field's DataMember name, following
                ' the same rule as every other setter here.
                SetFieldValue(m_PassengerLiabilityTypeId, value, "PassengerLiabilityType", True)
            End Set
        End Property

        Public Property PassengerLiabilityDescrition() As String
            Get
                Return m_PassengerLiabilityDescrition
            End Get
            Set(value As String)
                SetFieldValue(m_PassengerLiabilityDescrition, value, "PassengerLiabilityDescrition", True)
            End Set
        End Property

        ''' <summary>
        ''' Plain Int32 with no lazy handling; 0 when no use type has been set.
        ''' </summary>
        Public Property AircraftUseTypeId() As Int32
            Get
                Return m_AircraftUseTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_AircraftUseTypeId, value, "AircraftUseTypeId", True)
            End Set
        End Property

#Region "Collections"

        ''' <summary>
        ''' Names the AircraftCoverageLink table with two column lists, one pairing the aircraft key
        ''' (policy_id, policyimage_num, aircraft_num) with coverage_num and one with further
        ''' columns such as coveragecode_id. CoverageExposure tags these coverages with the Aircraft
        ''' exposure.
        ''' </summary>
        <LinkTable("AircraftCoverageLink", New String() {"policy_id", "policyimage_num", "aircraft_num", "coverage_num"},
           New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "subcoveragecode_id",
                         "packagepart_num", "last_modified_date"})>
        <CoverageExposure(Diamond.Common.Enums.CoverageExposureID.Aircraft)>
        Public Property Coverages() As InsCollection(Of Coverage)
            Get
                ' Reading Coverages always yields a collection; the first read stores an empty
                ' one, which from then on is no longer Nothing and so gets serialized.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
                Return m_Coverages
            End Get
            Set(value As InsCollection(Of Coverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        '''     Modifiers linked to that Aircraft.
        ''' </summary>
        <LinkTable("AircraftModifierLink", New String() {"policy_id", "policyimage_num", "aircraft_num", "modifier_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Modifiers() As InsCollection(Of Modifier) Implements IPDetObjWithModifiers.Modifiers
            Get
                ' Same lazy creation as Coverages; note that GetCoverageCodeIds and the Children
                ' registry both read through these getters and so can trigger it.
                If m_Modifiers Is Nothing Then m_Modifiers = New InsCollection(Of Modifier)()
                Return m_Modifiers
            End Get
            Set(ByVal Value As InsCollection(Of Modifier))
                SetFieldValue(m_Modifiers, Value, "Modifiers", False)
            End Set
        End Property

        ''' <summary>
        ''' Aircraft AircraftUses linked to that Aircraft.
        ''' </summary>
        <LinkTable("AircraftAircraftUseTypeLink", New String() {"policy_id", "policyimage_num", "aircraft_num", "aircraftusetype_id"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date"})>
        Public Property AircraftUses() As InsCollection(Of AircraftUse)
            Get
                ' The use types linked here join through the link table keyed on
                ' aircraftusetype_id.
                If m_AircraftUses Is Nothing Then m_AircraftUses = New InsCollection(Of AircraftUse)()
                Return m_AircraftUses
            End Get
            Set(ByVal value As InsCollection(Of AircraftUse))
                ' Unlike the other collection setters, this one passes True as the last
                ' SetFieldValue argument.
                SetFieldValue(m_AircraftUses, value, "AircraftUses", True)
            End Set
        End Property

        ''' <summary>
        '''     Additional Interests linked to that Aircraft.
        ''' </summary>
        <LinkTable("AircraftAdditionalInterestLink",
            New String() {"policy_id", "policyimage_num", "aircraft_num", "additionalinterest_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num",
                          "last_modified_date"})>
        Public Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
            Get
                ' The line continuation keeps the lazy creation inside the single-line If, so the
                ' assignment only happens when the field is Nothing.
                If m_AdditionalInterests Is Nothing Then _
                    m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property

        ''' <summary>
        '''     Conditions linked to that Aircraft.
        ''' </summary>
        Public Property Conditions() As InsCollection(Of Condition)
            Get
                ' Conditions carries no LinkTable attribute, unlike the other three linked
                ' collections, though it is lazily created and registered as a child the same way.
                If m_Conditions Is Nothing Then m_Conditions = New InsCollection(Of Condition)()
                Return m_Conditions
            End Get
            Set(value As InsCollection(Of Condition))
                SetFieldValue(m_Conditions, value, "Conditions", False)
            End Set
        End Property

#End Region


        ''' <summary>
        ''' Builds the child registry once and caches it in m_Children, so every later read returns
        ''' the same instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If m_Children Is Nothing Then
                    ' Passes the base class registry into the new one, so the children defined by
                    ' InsPolicyDetailTableObject are included along with those added below.
                    m_Children = New Children(Of Aircraft)(MyBase.Children)
                    ' Each entry pairs a name with a getter and setter lambda that go through the
                    ' public properties, so reading a child through the registry creates an empty
                    ' collection and writing one goes through SetFieldValue.
                    m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
                    m_Children.Add("AircraftUses", Function(x) x.AircraftUses, Sub(x, y) x.AircraftUses = y)
                    ' The make/model entry is a single object, not a collection, and its getter
                    ' lambda can return Nothing because that property has no lazy creation.
                    m_Children.Add("AircraftMakeModel", Function(x) x.AircraftMakeModel, Sub(x, y) x.AircraftMakeModel = y)
                    ' Six entries are registered here; a new child collection must be added both
                    ' as a property and as an entry here, or code walking Children will not see
                    ' it.
                    m_Children.Add("Conditions", Function(x) x.Conditions, Sub(x, y) x.Conditions = y)
                End If

                Return m_Children
            End Get
        End Property

#End Region

#Region "Methods"

#Region "Children implementors implementation"

        ''' <summary>
        ''' Must stay equal to the DataMember name of m_AircraftNum and the key used in the UnitNum
        ''' setter.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "AircraftNum"
        End Function

        ''' <summary>
        ''' Must stay equal to the DataField column of m_AircraftNum and to the aircraft_num column
        ''' named in every LinkTable key list above.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "aircraft_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Reads through the Coverages property, so calling this on an aircraft with no coverages
        ''' first stores an empty collection and then passes it to the shared helper.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

#End Region

#End Region

        ''' <summary>
        ''' Excluded from serialization and given no DataMember, so a deserialized aircraft starts
        ''' with m_Children as Nothing and the Children getter rebuilds the registry on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Aircraft)
        ''' <summary>
        ''' These collection fields are left Nothing until first read; with EmitDefaultValue:=False
        ''' a Nothing collection is omitted from output, but an empty one created by a getter is
        ''' written.
        ''' </summary>
        <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
        Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
        <DataMember(Name:="AircraftUses", EmitDefaultValue:=False)>
        Protected m_AircraftUses As InsCollection(Of AircraftUse)
        <DataMember(Name:="Conditions", EmitDefaultValue:=False)>
        Protected m_Conditions As InsCollection(Of Condition)
        <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        <DataMember(Name:="Modifiers", EmitDefaultValue:=False)>
        Protected m_Modifiers As InsCollection(Of Modifier)

#Region "Serialization"

        ''' <summary>
        '''     Clears empty values before serialization.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Whitespace-only remarks count as empty here, so "   " becomes Nothing and is dropped
            ' from the output.
            If String.IsNullOrWhiteSpace(m_DamageRemarks) = True Then
                m_DamageRemarks = Nothing
            End If

            ' The remaining strings use IsNullOrEmpty, so a value of only spaces is still
            ' serialized as written.
            If String.IsNullOrEmpty(m_TailNumber) = True Then
                m_TailNumber = Nothing
            End If

            If String.IsNullOrEmpty(m_Model) = True Then
                m_Model = Nothing
            End If

            If String.IsNullOrEmpty(m_Make) = True Then
                m_Make = Nothing
            End If

            If String.IsNullOrEmpty(m_Description) = True Then
                m_Description = Nothing
            End If
            If String.IsNullOrEmpty(m_DamageRemarks) = True Then
                m_DamageRemarks = Nothing
            End If

            ' An empty effective date is switched to its nothing state so it is treated like the
            ' blanked strings during writing.
            If m_EffectiveDate.IsEmpty = True Then
                m_EffectiveDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses the blanking so the live object again holds empty
        ''' values. A whitespace-only remark that became Nothing comes back as String.Empty, not its
        ''' original spaces.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DamageRemarks) = True Then
                m_DamageRemarks = String.Empty
            End If

            If String.IsNullOrEmpty(m_TailNumber) = True Then
                m_TailNumber = String.Empty
            End If

            If String.IsNullOrEmpty(m_Model) = True Then
                m_Model = String.Empty
            End If

            If String.IsNullOrEmpty(m_Make) = True Then
                m_Make = String.Empty
            End If

            If String.IsNullOrEmpty(m_Description) = True Then
                m_Description = String.Empty
            End If

            If String.IsNullOrEmpty(m_DamageRemarks) = True Then
                m_DamageRemarks = String.Empty
            End If

            ' Puts the effective date back into its empty state after the write, matching what
            ' OnDeserializedMethod does for a freshly read object.
            If m_EffectiveDate.IsEmpty = True Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' The data-contract serializer runs no constructors or field initializers, so members left
        ''' out of the input arrive as Nothing; this resets them to String.Empty so getters behave
        ''' as on a new object.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_DamageRemarks) = True Then
                m_DamageRemarks = String.Empty
            End If

            If String.IsNullOrEmpty(m_TailNumber) = True Then
                m_TailNumber = String.Empty
            End If

            If String.IsNullOrEmpty(m_Model) = True Then
                m_Model = String.Empty
            End If

            If String.IsNullOrEmpty(m_Make) = True Then
                m_Make = String.Empty
            End If

            If String.IsNullOrEmpty(m_Description) = True Then
                m_Description = String.Empty
            End If

            If String.IsNullOrEmpty(m_DamageRemarks) = True Then
                m_DamageRemarks = String.Empty
            End If

            ' An empty effective date read from input is set to its empty state, matching what
            ' OnSerializedMethod leaves behind.
            If m_EffectiveDate.IsEmpty = True Then
                m_EffectiveDate.SetToEmpty()
            End If
        End Sub


#End Region

    End Class

End Namespace
