' Maps one windstorm coverage entry of a policy location to a database row and to a data contract,
' with each protected field tagged with both its column name and its serialized member name.
' Public properties read the fields directly, creating IdValue instances on first read, and write
' them through the inherited SetFieldValue, passing the member name. Two interface functions
' report which property and column hold this row's own unit number. Serialization callbacks swap
' blank strings for Nothing just before writing, then swap Nothing back to empty after writing or
' reading, so the string properties hand out empty strings between those steps.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
''' <summary>
''' The row is identified by four key columns: the policy, its image number, the parent location
''' number and this entry's own windstorm number, so two entries under the same location of one
''' image differ only by location_windstorm_num.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "LocationWindstormCoverage", "", New String() {"policy_id", "policyimage_num", "location_num", "location_windstorm_num"})>
<Serializable()>
Public Class LocationWindstormCoverage
    Inherits InsPolicyDetailTableObject
    Implements Interfaces.IPDetObjWithPackageUnitNum

#Region " Protected Fields "

    ''' <summary>
    ''' Backs UnitNum; its DataMember name is the string returned by ParentUnitNumPropertyName and
    ''' its column the one returned by ParentUnitNumFieldName, so renaming any one of these needs
    ''' the others changed with it.
    ''' </summary>
    <DataField("location_windstorm_num")>
    <DataMember(Name:="LocationWindstormNum", EmitDefaultValue:=False)>
    Protected m_LocationWindstormNum As IdValue

    <DataField("location_num")>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Protected m_LocationNum As IdValue

    ''' <summary>
    ''' With EmitDefaultValue False, zero in this and the other Integer and Decimal fields, and
    ''' False in the Boolean field, is left out of the serialized output.
    ''' </summary>
    <DataField("location_windstorm_display_num")>
    <DataMember(Name:="LocationWindstormDisplayNum", EmitDefaultValue:=False)>
    Protected m_LocationWindstormDisplayNum As Integer

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    <DataField("package_unit_num")>
    <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
    Protected m_PackageUnitNum As IdValue

    <DataField("windstormcoveragetype_id")>
    <DataMember(Name:="WindStormCoverageTypeId", EmitDefaultValue:=False)>
    Protected m_WindStormCoverageTypeId As Integer

    ''' <summary>
    ''' Starts as an empty string; the serialization callbacks below keep it non-Nothing outside of
    ''' serialization itself.
    ''' </summary>
    <DataField("dscr")>
    <DataMember(Name:="Description", EmitDefaultValue:=False)>
    Protected m_Description As String = String.Empty

    <DataField("windstormconstructiontype_id")>
    <DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)>
    Protected m_ConstructionTypeId As Integer

    <DataField("swimmingpool_inflated_covering")>
    <DataMember(Name:="SwimmingPoolInflatedCovering", EmitDefaultValue:=False)>
    Protected m_SwimmingPoolInflatedCovering As Boolean

    <DataField("premium_fullterm")>
    <DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
    Protected m_PremiumFullterm As Decimal

    <DataField("calc_string")>
    <DataMember(Name:="Calculation", EmitDefaultValue:=False)>
    Protected m_Calculation As String = String.Empty

    <DataField("windstorm_item_limit")>
    <DataMember(Name:="WindstormItemLimit", EmitDefaultValue:=False)>
    Protected m_WindstormItemLimit As Decimal

#End Region

#Region " Public Constructors "

    ''' <summary>
    ''' LocationWindstormCoverage Constructor
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

#End Region

#Region " IParentUnitNums Implementations "
    ''' <summary>
    ''' Returns the DataMember name of m_LocationWindstormNum rather than the public property name
    ''' UnitNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
        Return "LocationWindstormNum"
    End Function

    ''' <summary>
    ''' Returns the DataField column of the same field, which is also the last key column in the
    ''' DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
        Return "location_windstorm_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Gets or sets the LocationWindstorm Unit Number
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.UnitNum
        Get
            ' Creates the IdValue on first read so callers never get Nothing, even for a new
            ' object or one deserialized without this member; reading therefore changes the field.
            If m_LocationWindstormNum Is Nothing Then
                m_LocationWindstormNum = New IdValue()
            End If
            Return m_LocationWindstormNum
        End Get
        Set(value As IdValue)
            ' The property is named UnitNum, but the name passed is the field's DataMember name
            ' "LocationWindstormNum"; every setter in this class passes its DataMember name this
            ' way, together with True.
            Me.SetFieldValue(Of IdValue)(m_LocationWindstormNum, value, "LocationWindstormNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the LocationWindstorm Parent Location Unit Number
    ''' </summary>
    Public Property LocationNum As IdValue
        Get
            ' Same lazy creation as UnitNum; the parent location number is also one of the
            ' DataTable key columns.
            If m_LocationNum Is Nothing Then
                m_LocationNum = New IdValue()
            End If
            Return m_LocationNum
        End Get
        Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Display Number.
    ''' </summary>
    Public Property DisplayNum As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
        Get
            ' No lazy default here: an unset display number reads as 0.
            Return m_LocationWindstormDisplayNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_LocationWindstormDisplayNum, value, "LocationWindstormDisplayNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the rating table package part number
    ''' </summary>
    Public Property PackagePartNum As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the package unit number
    ''' </summary>
    Public Property PackageUnitNum As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            ' Lazy creation as for UnitNum, so a package unit number that was never set still
            ' reads as a fresh IdValue.
            If m_PackageUnitNum Is Nothing Then
                m_PackageUnitNum = New IdValue()
            End If
            Return m_PackageUnitNum
        End Get
        Set(value As IdValue)
            Me.SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
        End Set
    End Property

    ''' <summary>
    ''' How the coverage is Underwritten
    ''' </summary>
    Public Property WindStormCoverageTypeId As Integer
        Get
            Return m_WindStormCoverageTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_WindStormCoverageTypeId, value, "WindStormCoverageTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Description of property
    ''' </summary>
    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
        End Set
    End Property

    ''' <summary>
    ''' Construction type
    ''' </summary>
    Public Property ConstructionTypeId As Integer
        Get
            Return m_ConstructionTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ConstructionTypeId, value, "ConstructionTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Indicates if the swimming pool has an inflated covering.
    ''' </summary>
    Public Property SwimmingPoolInflatedCovering As Boolean
        Get
            Return m_SwimmingPoolInflatedCovering
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_SwimmingPoolInflatedCovering, value, "SwimmingPoolInflatedCovering", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Fullterm Premium
    ''' </summary>
    Public Property PremiumFullterm As Decimal
        Get
            Return m_PremiumFullterm
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the Calculation
    ''' </summary>
    Public Property Calculation As String
        Get
            Return m_Calculation
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_Calculation, value, "Calculation", True)
        End Set
    End Property

    ''' <summary>
    ''' Property Windstorm Item Limit
    ''' </summary>
    Public Property WindstormItemLimit As Decimal
        Get
            Return m_WindstormItemLimit
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_WindstormItemLimit, value, "WindstormItemLimit", True)
        End Set
    End Property

#End Region

#Region " OnSerializing Methods "

    ''' <summary>
    ''' Set empty string to null
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
        ' Whitespace-only counts as blank, so "  " becomes Nothing here and then an empty string
        ' in OnSerializedMethod; the original spaces are not restored. Setting Nothing lets
        ' EmitDefaultValue False omit the member.
        If String.IsNullOrWhiteSpace(m_Description) Then
            m_Description = Nothing
        End If

        ' Same rule for the calculation string.
        If String.IsNullOrWhiteSpace(m_Calculation) Then
            m_Calculation = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Set null to empty string
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
        ' Runs after writing completes, restoring empty strings so the live object keeps returning
        ' non-Nothing values from Description and Calculation.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If

        If m_Calculation Is Nothing Then
            m_Calculation = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Set null to empty string
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
        ' A member absent from the input leaves the field Nothing, because the data contract
        ' serializer does not run field initializers; this resets both strings to empty, including
        ' ones omitted by OnSerializingMethod.
        If m_Description Is Nothing Then
            m_Description = String.Empty
        End If

        If m_Calculation Is Nothing Then
            m_Calculation = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
