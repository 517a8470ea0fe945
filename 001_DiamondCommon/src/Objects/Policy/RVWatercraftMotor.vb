' Defines two persisted policy-detail records, a watercraft motor and a watercraft trailer, each
' mapped through a DataTable attribute listing policy_id, policyimage_num, location_num,
' rvwatercraft_num and the record's own number. Each property reads its backing field directly and
' writes through the inherited SetFieldValue with the property name, so every change goes through
' one base-class path. Each record owns a Coverages collection, stored through a separate link
' table and registered as a child in a lazily built Children list layered over the base list.
' Three serialization callbacks per class run in a fixed order: blank strings and an empty
' purchase date are nulled before writing, then reset to empty after writing and after reading.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes

Namespace Objects.Policy
''' =============================================================================
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Coverage))> _
<Serializable()> _
<DataTable("Connection_Company", "RVWatercraftMotor", _
    "", "policy_id", "policyimage_num", "location_num", _
    "rvwatercraft_num", "rvwatercraftmotor_num")> _
<DataFieldMissingAttribute("added_date")> _
Partial Public Class RvWatercraftMotor
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

''' =============================================================================
#Region " Data Elements "

    ''' <summary>
    ''' The motor's own number. UnitNum exposes it, and its column is the last entry in the
    ''' DataTable column list and the value ParentUnitNumFieldName returns.
    ''' </summary>
    <DataField("rvwatercraftmotor_num")> _
    <DataMember(Name:="RVWatercraftMotorNum", EmitDefaultValue:=False)> _
    Protected m_RVWatercraftMotorNum As IdValue

    ''' <summary>
    ''' Links the motor to its watercraft. Together with location_num, it places the row under its
    ''' parent in the column list above.
    ''' </summary>
    <DataField("rvwatercraft_num")> _
    <DataMember(Name:="RVWatercraftNum", EmitDefaultValue:=False)> _
    Protected m_RVWatercraftNum As IdValue

    ''' <summary>
    ''' Private rather than Protected, so subclasses must go through LocationNum. That getter
    ''' creates an empty IdValue on first read.
    ''' </summary>
    <DataField("location_num")> _
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
    Private m_LocationNum As IdValue

    <DataField("packagepart_num")> _
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Int32 'package part number- link to PackagePart
    <DataField("motortype_id")> _
    <DataMember(Name:="MotorTypeId", EmitDefaultValue:=False)> _
    Protected m_MotorTypeId As Int32 'masterdata
    ''' <summary>
    ''' Stored independently of MotorTypeId. Nothing in this class keeps the two in step, so a
    ''' caller changing one must set the other itself.
    ''' </summary>
    <DataField("motor_type")> _
    <DataMember(Name:="MotorType", EmitDefaultValue:=False)> _
    Protected m_MotorType As String = String.Empty
    ''' <summary>
    ''' Decimal fields default to 0. With EmitDefaultValue:=False, a zero is left out of the
    ''' serialized output and reads back as 0.
    ''' </summary>
    <DataField("cost_new")> _
    <DataMember(Name:="CostNew", EmitDefaultValue:=False)> _
    Protected m_CostNew As Decimal
    <DataField("model")> _
    <DataMember(Name:="Model", EmitDefaultValue:=False)> _
    Protected m_Model As String = String.Empty
    <DataField("manufacturer")> _
    <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> _
    Protected m_Manufacturer As String = String.Empty
    ''' <summary>
    ''' Plain Int32, so an unset year is 0 rather than null. That 0 is also omitted when serialized.
    ''' </summary>
    <DataField("year")> _
    <DataMember(Name:="Year", EmitDefaultValue:=False)> _
    Protected m_Year As Int32
    <DataField("horsepower")> _
    <DataMember(Name:="Horsepower", EmitDefaultValue:=False)> _
    Protected m_Horsepower As Int32 'horsepower rating of boat motor
    <DataField("motorusetype_id")> _
    <DataMember(Name:="MotorUseTypeId", EmitDefaultValue:=False)> _
    Protected m_MotorUseTypeId As Int32 'MasterData
    <DataField("present_value")> _
    <DataMember(Name:="PresentValue", EmitDefaultValue:=False)> _
    Protected m_PresentValue As Decimal
    <DataField("serial_number")> _
    <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> _
    Protected m_SerialNumber As String = String.Empty 'serial number on watercraft motor
    <DataField("fueltype")> _
    <DataMember(Name:="FuelType", EmitDefaultValue:=False)> _
    Protected m_FuelType As String = String.Empty 'type of fuel used by watercraft motor
    ''' <summary>
    ''' Unlike the strings, this field has no initializer. The serialization callbacks switch it
    ''' between its empty and nothing states with IsEmpty/SetToNothing and IsNothing/SetToEmpty.
    ''' </summary>
    <DataField("purchased_date")> _
    <DataMember(Name:="PurchasedDate", EmitDefaultValue:=False)> _
    Protected m_PurchasedDate As InsDateTime 'date watercraft motor purchased

    ''' <summary>
    ''' This and the next function describe the record's own number to IObjWithUnitNum consumers.
    ''' This one gives the property name; the next gives the column name, which matches
    ''' rvwatercraftmotor_num in the DataTable list.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "RvWatercraftMotorNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "rvwatercraftmotor_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Interface-facing name for the motor number. Reading it never yields Nothing because the
    ''' getter stores a new IdValue on first access, so even a plain read changes the field from
    ''' Nothing to an object.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_RVWatercraftMotorNum Is Nothing Then m_RVWatercraftMotorNum = New IdValue
            Return m_RVWatercraftMotorNum
        End Get
        Set(ByVal value As IdValue)
            ' The name passed is the DataMember name of the backing field rather than
            ' NameOf(UnitNum), unlike the other setters.
            SetFieldValue(m_RVWatercraftMotorNum, value, "RVWatercraftMotorNum", True)
        End Set
    End Property

    Public Property RVWatercraftNum() As IdValue
        Get
            If m_RVWatercraftNum Is Nothing Then m_RVWatercraftNum = New IdValue
            Return m_RVWatercraftNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_RVWatercraftNum, value, NameOf(RVWatercraftNum), True)
        End Set
    End Property

    Public Property LocationNum() As IdValue
        Get
            If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
            Return m_LocationNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_LocationNum, value, NameOf(LocationNum), True)
        End Set
    End Property

    ''' <summary>
    ''' Implements the package-part interface. As a plain Int32, it stays 0 until something sets it.
    ''' </summary>
    Public Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Int32)
            ' Every scalar setter in both classes passes True as the last SetFieldValue argument,
            ' while the Coverages setters pass False. Keep that split when adding fields.
            SetFieldValue(m_PackagePartNum, value, NameOf(PackagePartNum), True)
        End Set
    End Property

    Public Property MotorTypeId() As Int32
        Get
            Return m_MotorTypeId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_MotorTypeId, value, NameOf(MotorTypeId), True)
        End Set
    End Property

    Public Property MotorType() As String
        Get
            Return m_MotorType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_MotorType, value, NameOf(MotorType), True)
        End Set
    End Property

    Public Property CostNew() As Decimal
        Get
            Return m_CostNew
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CostNew, value, NameOf(CostNew), True)
        End Set
    End Property

    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Model, value, NameOf(Model), True)
        End Set
    End Property

    Public Property Manufacturer() As String
        Get
            Return m_Manufacturer
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Manufacturer, value, NameOf(Manufacturer), True)
        End Set
    End Property

    Public Property Year() As Int32
        Get
            Return m_Year
        End Get
        Set(ByVal value As Int32)
            ' The literal "Year" equals NameOf(Year) today, but renaming the property would not
            ' update this string.
            SetFieldValue(m_Year, value, "Year", True)
        End Set
    End Property

    Public Property Horsepower() As Int32
        Get
            Return m_Horsepower
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_Horsepower, value, NameOf(Horsepower), True)
        End Set
    End Property

    Public Property MotorUseTypeId() As Int32
        Get
            Return m_MotorUseTypeId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_MotorUseTypeId, value, NameOf(MotorUseTypeId), True)
        End Set
    End Property

    Public Property PresentValue() As Decimal
        Get
            Return m_PresentValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PresentValue, value, NameOf(PresentValue), True)
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SerialNumber, value, NameOf(SerialNumber), True)
        End Set
    End Property

    Public Property FuelType() As String
        Get
            Return m_FuelType
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_FuelType, value, NameOf(FuelType), True)
        End Set
    End Property

    Public Property PurchasedDate() As InsDateTime
        Get
            Return m_PurchasedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_PurchasedDate, value, NameOf(PurchasedDate), True)
        End Set
    End Property

    ''' <summary>
    '''     Coverages associated with the boat motor
    ''' </summary>
    <LinkTable("RVWatercraftMotorCoverageLink", _
        New String() {"policy_id", "policyimage_num", "location_num", _
        "rvwatercraft_num", "rvwatercraftmotor_num", _
        "coverage_num"}, _
        New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", _
        "packagepart_num", "last_modified_date"})> _
    <CoverageExposureAttribute(CoverageExposureID.RVWatercraftMotor)> _
    Public Overloads Property Coverages() As InsCollection(Of Coverage)
        Get
            ' Created on first read so callers can add coverages without a null check. The backing
            ' field is declared in the Children region, where its DataMember attribute lives.
            If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
            Return m_Coverages
        End Get
        Set(ByVal value As InsCollection(Of Coverage))
            ' The only setter in this class passing False as the last SetFieldValue argument.
            SetFieldValue(m_Coverages, value, NameOf(Coverages), False)
        End Set
    End Property

#End Region

''' =============================================================================
#Region " Children "

    ''' <summary>
    ''' NonSerialized keeps the binary formatter from writing this registry, and it has no
    ''' DataMember. After deserialization it is therefore Nothing, and the Children getter rebuilds
    ''' it.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of RvWatercraftMotor)
    ''' <summary>
    ''' Exposed through the Coverages property above. The DataMember name Coverages is the key under
    ''' which the collection appears in serialized data.
    ''' </summary>
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    ''' <summary>
    ''' Builds the child list once and caches it. Wrapping MyBase.Children keeps the base class's
    ''' children in the list; Coverages is then added with a getter and setter lambda, so the
    ''' collection can be read or replaced through the list by name.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of RvWatercraftMotor)(MyBase.Children)
                With m_Children
                    ' The getter lambda goes through the Coverages property rather than the field.
                    ' Reading through the child list therefore also creates the collection when it
                    ' is missing.
                    .Add(Of InsCollection(Of Coverage))( _
                        NameOf(Coverages), _
                        Function(x) x.Coverages, _
                        Sub(x, y) x.Coverages = y)
                End With
            End If
            Return m_Children
        End Get
    End Property

#End Region

''' =============================================================================
#Region " Serialization "

    ''' <summary>
    ''' Runs just before writing. For example, m_Model holding "  " becomes Nothing, so
    ''' EmitDefaultValue:=False leaves Model out. OnSerializedMethod then sets it to String.Empty,
    ''' so a whitespace-only value ends up as an empty string on both sides, not the original
    ''' spaces.
    ''' </summary>
    <OnSerializingAttribute()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Set all Empty Strings to Null, so that IsDirty logic works appropriately
        If String.IsNullOrWhiteSpace(m_MotorType) Then m_MotorType = Nothing
        If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
        If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
        If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
        If String.IsNullOrWhiteSpace(m_FuelType) Then m_FuelType = Nothing
        ' The date has no string check. It uses its own IsEmpty and SetToNothing pair, which the
        ' two callbacks below reverse with IsNothing and SetToEmpty.
        If m_PurchasedDate.IsEmpty() Then m_PurchasedDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs right after writing and undoes the nulling, so the live object again holds String.Empty
    ''' for every string that was blank. Without it, code reading these fields after a save would
    ''' see Nothing.
    ''' </summary>
    <OnSerializedAttribute()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Set all Null Strings to Empty, so that Serialization logic works appropriately
        If m_MotorType Is Nothing Then m_MotorType = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
        If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        If m_FuelType Is Nothing Then m_FuelType = String.Empty
        If m_PurchasedDate.IsNothing() Then m_PurchasedDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Needed because the data contract serializer creates the object without running field
    ''' initializers, and omitted members are never assigned. Any string missing from the stream
    ''' would otherwise stay Nothing instead of the String.Empty the declarations give.
    ''' </summary>
    <OnDeserializedAttribute()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Set all Null Strings to Empty, so that logic works appropriately (because "SetToEmpty" was skipped during serialization)
        If m_MotorType Is Nothing Then m_MotorType = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
        If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        If m_FuelType Is Nothing Then m_FuelType = String.Empty
        If m_PurchasedDate.IsNothing() Then m_PurchasedDate.SetToEmpty()
    End Sub

#End Region

End Class

''' =============================================================================
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(Coverage))> _
<Serializable()> _
<DataTable("Connection_Company", "RvWatercraftTrailer", _
    "", "policy_id", "policyimage_num", "location_num", _
    "rvwatercraft_num", "rvwatercrafttrailer_num")> _
<DataFieldMissingAttribute("added_date")> _
Partial Public Class RvWatercraftTrailer
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithUnitNum, IPDetObjWithPackagePartNum

''' =============================================================================
#Region " Data Elements "

    ''' <summary>
    ''' Same pattern as the motor, for a trailer: its own number comes last in the DataTable column
    ''' list and is exposed as UnitNum. The motor-only fields (type, horsepower, use, fuel) are
    ''' replaced by Description, Axles and Capacity.
    ''' </summary>
    <DataField("rvwatercrafttrailer_num")> _
    <DataMember(Name:="RVWatercraftTrailerNum", EmitDefaultValue:=False)> _
    Protected m_RVWatercraftTrailerNum As IdValue

    <DataField("rvwatercraft_num")> _
    <DataMember(Name:="RVWatercraftNum", EmitDefaultValue:=False)> _
    Protected m_RVWatercraftNum As IdValue

    ''' <summary>
    ''' Private rather than Protected, as in the motor class, so subclasses reach it only through
    ''' LocationNum.
    ''' </summary>
    <DataField("location_num")> _
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
    Private m_LocationNum As IdValue

    <DataField("packagepart_num")> _
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Int32 'package part number- link to PackagePart
    <DataField("cost_new")> _
    <DataMember(Name:="CostNew", EmitDefaultValue:=False)> _
    Protected m_CostNew As Decimal
    <DataField("model")> _
    <DataMember(Name:="Model", EmitDefaultValue:=False)> _
    Protected m_Model As String = String.Empty
    <DataField("manufacturer")> _
    <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> _
    Protected m_Manufacturer As String = String.Empty
    <DataField("year")> _
    <DataMember(Name:="Year", EmitDefaultValue:=False)> _
    Protected m_Year As Int32
    <DataField("present_value")> _
    <DataMember(Name:="PresentValue", EmitDefaultValue:=False)> _
    Protected m_PresentValue As Decimal
    <DataField("serial_number")> _
    <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> _
    Protected m_SerialNumber As String = String.Empty
    ''' <summary>
    ''' Free text. It takes part in the blank-to-Nothing round trip in the serialization callbacks,
    ''' as Model, Manufacturer and SerialNumber do.
    ''' </summary>
    <DataField("description")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String = String.Empty
    <DataField("purchased_date")> _
    <DataMember(Name:="PurchasedDate", EmitDefaultValue:=False)> _
    Protected m_PurchasedDate As InsDateTime
    ''' <summary>
    ''' Axles and Capacity are plain Int32 values with no range checks in their setters. Unset means
    ''' 0, which is omitted when serialized.
    ''' </summary>
    <DataField("axles")> _
    <DataMember(Name:="Axles", EmitDefaultValue:=False)> _
    Protected m_Axles As Int32
    <DataField("capacity")> _
    <DataMember(Name:="Capacity", EmitDefaultValue:=False)> _
    Protected m_Capacity As Int32

    ''' <summary>
    ''' Names the trailer's own number for IObjWithUnitNum consumers; the next function gives its
    ''' column, rvwatercrafttrailer_num.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "RvWatercraftTrailerNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "rvwatercrafttrailer_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Never returns Nothing: the first read stores a new IdValue in the trailer-number field.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_RVWatercraftTrailerNum Is Nothing Then m_RVWatercraftTrailerNum = New IdValue
            Return m_RVWatercraftTrailerNum
        End Get
        Set(ByVal value As IdValue)
            ' Passes the DataMember name of the backing field rather than NameOf(UnitNum), as the
            ' motor class does.
            SetFieldValue(m_RVWatercraftTrailerNum, value, "RVWatercraftTrailerNum", True)
        End Set
    End Property

    Public Property RVWatercraftNum() As IdValue
        Get
            If m_RVWatercraftNum Is Nothing Then m_RVWatercraftNum = New IdValue
            Return m_RVWatercraftNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_RVWatercraftNum, value, NameOf(RVWatercraftNum), True)
        End Set
    End Property

    Public Property LocationNum() As IdValue
        Get
            If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
            Return m_LocationNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_LocationNum, value, NameOf(LocationNum), True)
        End Set
    End Property

    Public Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_PackagePartNum, value, NameOf(PackagePartNum), True)
        End Set
    End Property

    Public Property CostNew() As Decimal
        Get
            Return m_CostNew
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_CostNew, value, NameOf(CostNew), True)
        End Set
    End Property

    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Model, value, NameOf(Model), True)
        End Set
    End Property

    Public Property Manufacturer() As String
        Get
            Return m_Manufacturer
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Manufacturer, value, NameOf(Manufacturer), True)
        End Set
    End Property

    Public Property Year() As Int32
        Get
            Return m_Year
        End Get
        Set(ByVal value As Int32)
            ' The literal "Year" equals NameOf(Year) but will not follow a rename.
            SetFieldValue(m_Year, value, "Year", True)
        End Set
    End Property

    Public Property PresentValue() As Decimal
        Get
            Return m_PresentValue
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(m_PresentValue, value, NameOf(PresentValue), True)
        End Set
    End Property

    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_SerialNumber, value, NameOf(SerialNumber), True)
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Description, value, NameOf(Description), True)
        End Set
    End Property

    Public Property PurchasedDate() As InsDateTime
        Get
            Return m_PurchasedDate
        End Get
        Set(ByVal value As InsDateTime)
            SetFieldValue(m_PurchasedDate, value, NameOf(PurchasedDate), True)
        End Set
    End Property

    Public Property Axles() As Int32
        Get
            Return m_Axles
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_Axles, value, NameOf(Axles), True)
        End Set
    End Property

    Public Property Capacity() As Int32
        Get
            Return m_Capacity
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(m_Capacity, value, NameOf(Capacity), True)
        End Set
    End Property

    ''' <summary>
    '''     Coverages associated with this RV watercraft trailer
    ''' </summary>
    <LinkTable("RVWatercraftTrailerCoverageLink", _
        New String() {"policy_id", "policyimage_num", "location_num", _
        "rvwatercraft_num", "rvwatercrafttrailer_num", _
        "coverage_num"}, _
        New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", _
        "packagepart_num", "last_modified_date"})> _
    <CoverageExposureAttribute(CoverageExposureID.RVWatercraftTrailer)> _
    Public Overloads Property Coverages() As InsCollection(Of Coverage)
        Get
            ' Lazily created, like the motor's collection, so callers can add to it without a null
            ' check.
            If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)
            Return m_Coverages
        End Get
        Set(ByVal value As InsCollection(Of Coverage))
            ' Passes False, unlike every scalar setter in this class.
            SetFieldValue(m_Coverages, value, NameOf(Coverages), False)
        End Set
    End Property

#End Region

''' =============================================================================
#Region " Children "

    ''' <summary>
    ''' Not serialized by either serializer, so it is rebuilt by the Children getter after
    ''' deserialization.
    ''' </summary>
    <NonSerialized()> Private m_Children As Children(Of RvWatercraftTrailer)
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    ''' <summary>
    ''' Built once over MyBase.Children, then extended with the Coverages entry, so the base
    ''' children come before it.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of RvWatercraftTrailer)(MyBase.Children)
                With m_Children
                    ' Reading through this entry calls the Coverages property, which creates the
                    ' collection if it is missing.
                    .Add(Of InsCollection(Of Coverage))( _
                        NameOf(Coverages), _
                        Function(x) x.Coverages, _
                        Sub(x, y) x.Coverages = y)
                End With
            End If
            Return m_Children
        End Get
    End Property

#End Region

''' =============================================================================
#Region " Serialization "

    ''' <summary>
    ''' Example: a Description of "" becomes Nothing and is omitted from the output. After the write
    ''' it is set back to String.Empty.
    ''' </summary>
    <OnSerializingAttribute()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Set all Empty Strings to Null, so that IsDirty logic works appropriately
        If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
        If String.IsNullOrWhiteSpace(m_Manufacturer) Then m_Manufacturer = Nothing
        If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        ' Only the date uses its own empty/nothing pair; the trailer's Int32 and Decimal fields
        ' need no conversion because zero is already their default.
        If m_PurchasedDate.IsEmpty() Then m_PurchasedDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Restores String.Empty for the four strings nulled above, and the empty date state, on the
    ''' live object after writing.
    ''' </summary>
    <OnSerializedAttribute()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Set all Null Strings to Empty, so that Serialization logic works appropriately
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
        If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_PurchasedDate.IsNothing() Then m_PurchasedDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' The serializer skips the initializers, so any of these four strings or the date missing from
    ''' the stream would otherwise stay in the nothing state.
    ''' </summary>
    <OnDeserializedAttribute()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Set all Null Strings to Empty, so that logic works appropriately (because "SetToEmpty" was skipped during serialization)
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_Manufacturer Is Nothing Then m_Manufacturer = String.Empty
        If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_PurchasedDate.IsNothing() Then m_PurchasedDate.SetToEmpty()
    End Sub

#End Region

End Class

End Namespace
