' Holds one address's city and county tax data as a data-contract object mapped to a table by
' attributes: municipality codes and names, tax codes, per-line tax rates (fire, casualty,
' vehicle, inland marine) and minimum tax amounts. Each public property reads its backing field
' and writes through the inherited SetFieldValue, passing the property name and True. The
' constructor that takes a GeoTaxSource stores its integer value. Three serialization callbacks
' work as a set: blank strings are nulled before writing so they are omitted, reset to empty after
' writing, and made empty again after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.ThirdParty.PitneyBowes

Namespace Objects.ThirdParty.PitneyBowes
''' <summary>
''' DataLoader and DataTable name the same connection and table. The DataTable list ends with
''' address_num, nameaddresssource_id and geotaxinfodetail_num, which match DataField names below;
''' policy_id and policyimage_num have no field declared in this class.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
 DataLoader("Connection_Company", "GeoTaxInfoDetail"), DataTable("Connection_Company", "GeoTaxInfoDetail", "", "policy_id", "policyimage_num", "address_num", "nameaddresssource_id", "geotaxinfodetail_num"), DataFieldMissing("added_date")>
Public Class GeoTaxInfoDetail
    Inherits InsPolicyDetailTableObject

    ''' <summary>
    ''' Leaves every field at its type default: strings are Nothing, numbers zero and IsIncorporated
    ''' False. GeoTaxInfoDetailNum stays Nothing until its getter runs.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores the enum's underlying integer through the GeoTaxSourceId property, so it passes
    ''' through SetFieldValue like any later assignment; an enum member whose value is 2 is stored
    ''' as 2.
    ''' </summary>
    Public Sub New(geoTaxSourceId As GeoTaxSource)
        Me.GeoTaxSourceId = Convert.ToInt32(geoTaxSourceId)
    End Sub

#Region " Data Members "
    ''' <summary>
    ''' With EmitDefaultValue:=False a zero is not written, and on reading an absent member leaves
    ''' the field at zero, so a stored zero and an unsent value look the same. The same holds for
    ''' every numeric, Boolean and reference field below.
    ''' </summary>
    <DataMember(Name:="AddressNum", EmitDefaultValue:=False), DataField("address_num")> _
    Protected m_AddressNum As Int32

    ''' <summary>
    ''' Private, unlike the other fields, so a derived class can change it only through the
    ''' NameAddressSourceId property.
    ''' </summary>
    <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False), DataField("nameaddresssource_id")> _
    Private m_NameAddressSourceId As Int32

    ''' <summary>
    ''' Reference-typed, so it can be Nothing here; the property getter fills it in on first read.
    ''' </summary>
    <DataMember(Name:="GeoTaxInfoDetailNum", EmitDefaultValue:=False), DataField("geotaxinfodetail_num")> _
    Protected m_GeoTaxInfoDetailNum As IdValue

    ''' <summary>
    ''' One of the six string fields that the serialization callbacks switch between Nothing and
    ''' String.Empty.
    ''' </summary>
    <DataMember(Name:="CityMunicipalityCode", EmitDefaultValue:=False), DataField("city_municipalitycode")> _
    Protected m_CityMunicipalityCode As String

    <DataMember(Name:="CityMunicipalityName", EmitDefaultValue:=False), DataField("city_municipalityname")> _
    Protected m_CityMunicipalityName As String

    <DataMember(Name:="CityTaxRateFire", EmitDefaultValue:=False), DataField("city_taxrate_fire")> _
    Protected m_CityTaxRateFire As Decimal

    <DataMember(Name:="CityTaxRateCasualty", EmitDefaultValue:=False), DataField("city_taxrate_casualty")> _
    Protected m_CityTaxRateCasualty As Decimal

    <DataMember(Name:="CityTaxRateVehicle", EmitDefaultValue:=False), DataField("city_taxrate_vehicle")> _
    Protected m_CityTaxRateVehicle As Decimal

    <DataMember(Name:="CityTaxCode", EmitDefaultValue:=False), DataField("city_taxcode")> _
    Protected m_CityTaxCode As String

    <DataMember(Name:="CountyMunicipalityCode", EmitDefaultValue:=False), DataField("county_municipalitycode")> _
    Protected m_CountyMunicipalityCode As String

    <DataMember(Name:="CountyMunicipalityName", EmitDefaultValue:=False), DataField("county_municipalityname")> _
    Protected m_CountyMunicipalityName As String

    <DataMember(Name:="CountyTaxRateFire", EmitDefaultValue:=False), DataField("county_taxrate_fire")> _
    Protected m_CountyTaxRateFire As Decimal

    <DataMember(Name:="CountyTaxRateCasualty", EmitDefaultValue:=False), DataField("county_taxrate_casualty")> _
    Protected m_CountyTaxRateCasualty As Decimal

    <DataMember(Name:="CountyTaxRateVehicle", EmitDefaultValue:=False), DataField("county_taxrate_vehicle")> _
    Protected m_CountyTaxRateVehicle As Decimal

    <DataMember(Name:="CountyTaxCode", EmitDefaultValue:=False), DataField("county_taxcode")> _
    Protected m_CountyTaxCode As String

    ''' <summary>
    ''' Holds the integer form of a GeoTaxSource when set by the second constructor. Nothing in this
    ''' class checks that a value set through the property matches a defined enum member.
    ''' </summary>
    <DataMember(Name:="GeoTaxSourceId", EmitDefaultValue:=False), DataField("geotaxsource_id")> _
    Protected m_GeoTaxSourceId As Integer

    <DataMember(Name:="IsIncorporated", EmitDefaultValue:=False), DataField("is_incorporated")> _
    Protected m_IsIncorporated As Boolean

    <DataMember(Name:="UsersId", EmitDefaultValue:=False), DataField("users_id")> _
    Protected m_UsersId As Integer

    <DataMember(Name:="CityMinTaxAmount", EmitDefaultValue:=False), DataField("city_min_tax_amount")> _
    Protected m_CityMinTaxAmount As Decimal

    <DataMember(Name:="CountyMinTaxAmount", EmitDefaultValue:=False), DataField("county_min_tax_amount")> _
    Protected m_CountyMinTaxAmount As Decimal

    <DataMember(Name:="CityTaxRateInlandMarine", EmitDefaultValue:=False), DataField("city_taxrate_inlandmarine")> _
    Protected m_CityTaxRateInlandMarine As Decimal

    <DataMember(Name:="CountyTaxRateInlandMarine", EmitDefaultValue:=False), DataField("county_taxrate_inlandmarine")> _
    Protected m_CountyTaxRateInlandMarine As Decimal

#End Region

#Region " Public Properties "
    Public Property AddressNum() As Int32
        Get
            Return m_AddressNum
        End Get
        Set(ByVal value As Int32)
            ' Every setter in this class follows this pattern: the field, the new value, the
            ' member's name and True go to the inherited SetFieldValue instead of a direct
            ' assignment here.
            SetFieldValue(Of Int32)(m_AddressNum, value, "AddressNum", True)
        End Set
    End Property

    Public Property NameAddressSourceId() As Int32
        Get
            Return m_NameAddressSourceId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(Of Int32)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
        End Set
    End Property

    Public Property GeoTaxInfoDetailNum() As IdValue
        Get
            ' Creates an IdValue on first read so callers never receive Nothing. The new object is
            ' assigned straight to the field without SetFieldValue, so reading the property can
            ' change the object's state without the setter's handling.
            If m_GeoTaxInfoDetailNum Is Nothing Then
                m_GeoTaxInfoDetailNum = New IdValue
            End If
            Return m_GeoTaxInfoDetailNum
        End Get
        Set(ByVal value As IdValue)
            ' Unlike the getter, this accepts Nothing; the next read then replaces it with a new
            ' IdValue.
            SetFieldValue(Of IdValue)(m_GeoTaxInfoDetailNum, value, "GeoTaxInfoDetailNum", True)
        End Set
    End Property

    Public Property CityMunicipalityCode() As String
        Get
            Return m_CityMunicipalityCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CityMunicipalityCode, value, "CityMunicipalityCode", True)
        End Set
    End Property

    Public Property CityMunicipalityName() As String
        Get
            Return m_CityMunicipalityName
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CityMunicipalityName, value, "CityMunicipalityName", True)
        End Set
    End Property

    Public Property CityTaxRateFire() As Decimal
        Get
            Return m_CityTaxRateFire
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CityTaxRateFire, value, "CityTaxRateFire", True)
        End Set
    End Property

    Public Property CityTaxRateCasualty() As Decimal
        Get
            Return m_CityTaxRateCasualty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CityTaxRateCasualty, value, "CityTaxRateCasualty", True)
        End Set
    End Property

    Public Property CityTaxRateVehicle() As Decimal
        Get
            Return m_CityTaxRateVehicle
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CityTaxRateVehicle, value, "CityTaxRateVehicle", True)
        End Set
    End Property

    Public Property CityTaxCode() As String
        Get
            Return m_CityTaxCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CityTaxCode, value, "CityTaxCode", True)
        End Set
    End Property

    Public Property CountyMunicipalityCode() As String
        Get
            Return m_CountyMunicipalityCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CountyMunicipalityCode, value, "CountyMunicipalityCode", True)
        End Set
    End Property

    Public Property CountyMunicipalityName() As String
        Get
            Return m_CountyMunicipalityName
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CountyMunicipalityName, value, "CountyMunicipalityName", True)
        End Set
    End Property

    Public Property CountyTaxRateFire() As Decimal
        Get
            Return m_CountyTaxRateFire
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CountyTaxRateFire, value, "CountyTaxRateFire", True)
        End Set
    End Property

    Public Property CountyTaxRateCasualty() As Decimal
        Get
            Return m_CountyTaxRateCasualty
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CountyTaxRateCasualty, value, "CountyTaxRateCasualty", True)
        End Set
    End Property

    Public Property CountyTaxRateVehicle() As Decimal
        Get
            Return m_CountyTaxRateVehicle
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CountyTaxRateVehicle, value, "CountyTaxRateVehicle", True)
        End Set
    End Property

    Public Property CountyTaxCode() As String
        Get
            Return m_CountyTaxCode
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_CountyTaxCode, value, "CountyTaxCode", True)
        End Set
    End Property

    Public Property GeoTaxSourceId() As Integer
        Get
            Return m_GeoTaxSourceId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_GeoTaxSourceId, value, "GeoTaxSourceId", True)
        End Set
    End Property

    Public Property IsIncorporated() As Boolean
        Get
            Return m_IsIncorporated
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(Of Boolean)(m_IsIncorporated, value, "IsIncorporated", True)
        End Set
    End Property

    Public Property UsersId() As Integer
        Get
            Return m_UsersId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
        End Set
    End Property

    Public Property CityMinTaxAmount() As Decimal
        Get
            Return m_CityMinTaxAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CityMinTaxAmount, value, "CityMinTaxAmount", True)
        End Set
    End Property

    Public Property CountyMinTaxAmount() As Decimal
        Get
            Return m_CountyMinTaxAmount
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CountyMinTaxAmount, value, "CountyMinTaxAmount", True)
        End Set
    End Property

    Public Property CityTaxRateInlandMarine() As Decimal
        Get
            Return m_CityTaxRateInlandMarine
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CityTaxRateInlandMarine, value, "CityTaxRateInlandMarine", True)
        End Set
    End Property

    Public Property CountyTaxRateInlandMarine() As Decimal
        Get
            Return m_CountyTaxRateInlandMarine
        End Get
        Set(ByVal value As Decimal)
            SetFieldValue(Of Decimal)(m_CountyTaxRateInlandMarine, value, "CountyTaxRateInlandMarine", True)
        End Set
    End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Runs just before the object is written. Empty or whitespace-only strings become Nothing, so
    ''' with EmitDefaultValue:=False they are left out of the output entirely. For example,
    ''' m_CityTaxCode holding three spaces is set to Nothing, and no CityTaxCode member is written.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(Me.m_CityMunicipalityCode) Then
            Me.m_CityMunicipalityCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_CityMunicipalityName) Then
            Me.m_CityMunicipalityName = Nothing
        End If

        ' Only these six string fields are handled; numeric and Boolean fields are already omitted
        ' at their default values.
        If String.IsNullOrWhiteSpace(Me.m_CityTaxCode) Then
            Me.m_CityTaxCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_CountyMunicipalityCode) Then
            Me.m_CountyMunicipalityCode = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_CountyMunicipalityName) Then
            Me.m_CountyMunicipalityName = Nothing
        End If
        If String.IsNullOrWhiteSpace(Me.m_CountyTaxCode) Then
            Me.m_CountyTaxCode = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Runs after writing and turns those Nothing values back into String.Empty, so the live object
    ''' does not keep nulls introduced by the previous step. Whitespace is not restored: the three
    ''' spaces from the example above come back as an empty string.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_CityMunicipalityCode Is Nothing Then
            m_CityMunicipalityCode = String.Empty
        End If
        If m_CityMunicipalityName Is Nothing Then
            m_CityMunicipalityName = String.Empty
        End If

        If m_CityTaxCode Is Nothing Then
            m_CityTaxCode = String.Empty
        End If
        If m_CountyMunicipalityCode Is Nothing Then
            m_CountyMunicipalityCode = String.Empty
        End If
        If m_CountyMunicipalityName Is Nothing Then
            m_CountyMunicipalityName = String.Empty
        End If
        If m_CountyTaxCode Is Nothing Then
            m_CountyTaxCode = String.Empty
        End If
    End Sub

    ''' <summary>
    ''' Runs after reading. Members that were absent, such as strings blanked before writing, leave
    ''' their fields Nothing, so this sets each of the six string fields to String.Empty. The
    ''' getters then return empty rather than Nothing.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_CityMunicipalityCode Is Nothing Then
            m_CityMunicipalityCode = String.Empty
        End If
        If m_CityMunicipalityName Is Nothing Then
            m_CityMunicipalityName = String.Empty
        End If

        If m_CityTaxCode Is Nothing Then
            m_CityTaxCode = String.Empty
        End If
        If m_CountyMunicipalityCode Is Nothing Then
            m_CountyMunicipalityCode = String.Empty
        End If
        If m_CountyMunicipalityName Is Nothing Then
            m_CountyMunicipalityName = String.Empty
        End If
        If m_CountyTaxCode Is Nothing Then
            m_CountyTaxCode = String.Empty
        End If
    End Sub

#End Region

End Class
End Namespace
