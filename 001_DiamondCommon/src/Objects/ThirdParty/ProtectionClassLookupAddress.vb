' Describes one address range used for fire protection lookups. It holds state, zip, city, street
' parts and a low/high street number pair, along with protection class, fire protection area, fire
' department name and distance, water supply type and subscription flag. It is a data-contract
' object whose DataTable attribute names a single id column. Each property returns its field and
' writes through the inherited SetFieldValue with the property name and True. ToString gives a
' short label built from the id and ExternalId.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
''' <summary>
''' The single column named in DataTable, protectionclasslookupaddress_id, matches the DataField of
''' the first member below.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
        DataLoader("Connection_Company", "ProtectionClassLookupAddress"), _
        DataTable("Connection_Company", "ProtectionClassLookupAddress", "protectionclasslookupaddress_id", ""), _
        DataFieldMissing("added_date")>
Public Class ProtectionClassLookupAddress
    Inherits InsTableObject


#Region "Data Members"

    ''' <summary>
    ''' Being Int32 with EmitDefaultValue:=False, an id of 0 is not written, and an absent id reads
    ''' back as 0.
    ''' </summary>
    <DataMember(Name:="ProtectionClassLookupAddressId", EmitDefaultValue:=False), DataField("protectionclasslookupaddress_id")>
    Protected m_ProtectionClassLookupAddressId As Int32

    ''' <summary>
    ''' String fields start as String.Empty on construction; because a string's default is Nothing,
    ''' not empty, an empty value is still written. When the DataContractSerializer reads data
    ''' lacking a member, field initializers do not run, so that field is Nothing rather than empty.
    ''' </summary>
    <DataMember(Name:="ExternalId", EmitDefaultValue:=False), DataField("external_identifier")>
    Protected m_ExternalId As String = String.Empty

    <DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id")>
    Protected m_StateId As Integer

    <DataMember(Name:="Zip", EmitDefaultValue:=False), DataField("zip")>
    Protected m_Zip As String = String.Empty

    <DataMember(Name:="City", EmitDefaultValue:=False), DataField("city")>
    Protected m_City As String = String.Empty

    <DataMember(Name:="StreetPreDirection", EmitDefaultValue:=False), DataField("street_pre_direction")>
    Protected m_StreetPreDirection As String = String.Empty

    <DataMember(Name:="StreetName", EmitDefaultValue:=False), DataField("street_name")>
    Protected m_StreetName As String = String.Empty

    <DataMember(Name:="StreetPostDirection", EmitDefaultValue:=False), DataField("street_post_direction")>
    Protected m_StreetPostDirection As String = String.Empty

    <DataMember(Name:="StreetType", EmitDefaultValue:=False), DataField("street_type")>
    Protected m_StreetType As String = String.Empty

    ''' <summary>
    ''' StreetNumberLow and StreetNumberHigh are stored independently, and setting one does not
    ''' touch the other.
    ''' </summary>
    <DataMember(Name:="StreetNumberLow", EmitDefaultValue:=False), DataField("street_num_low")>
    Protected m_StreetNumberLow As Int32

    <DataMember(Name:="StreetNumberHigh", EmitDefaultValue:=False), DataField("street_num_high")>
    Protected m_StreetNumberHigh As Int32

    <DataMember(Name:="ProtectionClass", EmitDefaultValue:=False), DataField("protection_class")>
    Protected m_ProtectionClass As String = String.Empty

    <DataMember(Name:="FireProtectionArea", EmitDefaultValue:=False), DataField("fire_protection_area")>
    Protected m_FireProtectionArea As String = String.Empty

    <DataMember(Name:="StateSpecific", EmitDefaultValue:=False), DataField("state_specific")>
    Protected m_StateSpecific As String = String.Empty

    ''' <summary>
    ''' Int16, so it holds whole miles from -32768 to 32767 and cannot keep a fractional distance.
    ''' </summary>
    <DataMember(Name:="MilesToFireDepartment", EmitDefaultValue:=False), DataField("miles_to_fire_dept")>
    Protected m_MilesToFireDepartment As Int16

    <DataMember(Name:="NameOfFireDepartment", EmitDefaultValue:=False), DataField("name_of_fire_dept")>
    Protected m_NameOfFireDepartment As String = String.Empty

    ''' <summary>
    ''' Byte, so it is limited to 0 through 255; a value of 0 is omitted when written.
    ''' </summary>
    <DataMember(Name:="WaterSupplyTypeId", EmitDefaultValue:=False), DataField("watersupplytype_id")>
    Protected m_WaterSupplyTypeId As Byte

    ''' <summary>
    ''' Char fields default to ChrW(0), which EmitDefaultValue:=False leaves out; an absent member
    ''' reads back as ChrW(0), not a space. The same applies to FireProtectionSubscription.
    ''' </summary>
    <DataMember(Name:="StreetNumberIndicator", EmitDefaultValue:=False), DataField("street_num_indicator")>
    Protected m_StreetNumberIndicator As Char

    <DataMember(Name:="FireProtectionSubscription", EmitDefaultValue:=False), DataField("fire_protection_subscription")>
    Protected m_FireProtectionSubscription As Char

#End Region

#Region "Public Properties"

    Public Property ProtectionClassLookupAddressId() As Int32
        Get
            Return m_ProtectionClassLookupAddressId
        End Get
        Set(ByVal value As Int32)
            SetFieldValue(Of Int32)(m_ProtectionClassLookupAddressId, value, "ProtectionClassLookupAddressId", True)
        End Set
    End Property

    Public Property ExternalId() As String
        Get
            Return m_ExternalId
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_ExternalId, value, "ExternalId", True)
        End Set
    End Property

    Public Property StateId() As Integer
        Get
            Return m_StateId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_StateId, value, "StateId", True)
        End Set
    End Property

    Public Property Zip() As String
        Get
            Return m_Zip
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_Zip, value, "Zip", True)
        End Set
    End Property

    Public Property City() As String
        Get
            Return m_City
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_City, value, "City", True)
        End Set
    End Property

    Public Property StreetPreDirection() As String
        Get
            Return m_StreetPreDirection
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_StreetPreDirection, value, "StreetPreDirection", True)
        End Set
    End Property

    Public Property StreetName() As String
        Get
            Return m_StreetName
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_StreetName, value, "StreetName", True)
        End Set
    End Property

    Public Property StreetPostDirection() As String
        Get
            Return m_StreetPostDirection
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_StreetPostDirection, value, "StreetPostDirection", True)
        End Set
    End Property

    Public Property StreetType() As String
        Get
            Return m_StreetType
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_StreetType, value, "StreetType", True)
        End Set
    End Property

    ''' <summary>
    ''' Exposed as Integer, the same 32-bit type as the Int32 field, so no conversion takes place.
    ''' </summary>
    Public Property StreetNumberLow() As Integer
        Get
            Return m_StreetNumberLow
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_StreetNumberLow, value, "StreetNumberLow", True)
        End Set
    End Property

    Public Property StreetNumberHigh() As Integer
        Get
            Return m_StreetNumberHigh
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(Of Integer)(m_StreetNumberHigh, value, "StreetNumberHigh", True)
        End Set
    End Property

    Public Property ProtectionClass() As String
        Get
            Return m_ProtectionClass
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_ProtectionClass, value, "ProtectionClass", True)
        End Set
    End Property

    Public Property FireProtectionArea() As String
        Get
            Return m_FireProtectionArea
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_FireProtectionArea, value, "FireProtectionArea", True)
        End Set
    End Property

    Public Property StateSpecific() As String
        Get
            Return m_StateSpecific
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_StateSpecific, value, "StateSpecific", True)
        End Set
    End Property

    Public Property MilesToFireDepartment() As Short
        Get
            Return m_MilesToFireDepartment
        End Get
        Set(ByVal value As Short)
            ' Callers holding an Integer must narrow it to Short first; CShort throws
            ' OverflowException above 32767.
            SetFieldValue(Of Short)(m_MilesToFireDepartment, value, "MilesToFireDepartment", True)
        End Set
    End Property

    Public Property NameOfFireDepartment() As String
        Get
            Return m_NameOfFireDepartment
        End Get
        Set(ByVal value As String)
            SetFieldValue(Of String)(m_NameOfFireDepartment, value, "NameOfFireDepartment", True)
        End Set
    End Property

    Public Property WaterSupplyTypeId() As Byte
        Get
            Return m_WaterSupplyTypeId
        End Get
        Set(ByVal value As Byte)
            SetFieldValue(Of Byte)(m_WaterSupplyTypeId, value, "WaterSupplyTypeId", True)
        End Set
    End Property

    Public Property StreetNumberIndicator() As Char
        Get
            Return m_StreetNumberIndicator
        End Get
        Set(ByVal value As Char)
            SetFieldValue(Of Char)(m_StreetNumberIndicator, value, "StreetNumberIndicator", True)
        End Set
    End Property

    Public Property FireProtectionSubscription() As Char
        Get
            Return m_FireProtectionSubscription
        End Get
        Set(ByVal value As Char)
            SetFieldValue(Of Char)(m_FireProtectionSubscription, value, "FireProtectionSubscription", True)
        End Set
    End Property

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Builds a label from the id and ExternalId only. An id of 42 with ExternalId "A7" yields
    ''' "ProtectionClassLookupAddressId: 42 External Id: A7", and a Nothing ExternalId prints as
    ''' empty after the colon.
    ''' </summary>
    Public Overrides Function ToString() As String
        Return String.Format("ProtectionClassLookupAddressId: {0} External Id: {1}", Me.ProtectionClassLookupAddressId, Me.ExternalId)
    End Function

#End Region

End Class
End Namespace
