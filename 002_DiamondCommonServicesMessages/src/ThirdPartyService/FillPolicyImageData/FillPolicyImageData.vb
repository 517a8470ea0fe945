' Address, mortgage and vehicle records, each a data contract that inherits InsObject and exposes
' its fields through plain get/set properties with no checks on set. All three types use the same
' three DataContractSerializer callbacks. Before writing, every blank or whitespace-only string
' becomes Nothing, so EmitDefaultValue:=False leaves its element out. After writing, those Nothing
' fields go back to String.Empty. After reading, any string whose element was absent is also set
' to String.Empty. A newly constructed object still holds Nothing in its strings until one of
' these hooks runs or a value is set.
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace ThirdPartyService.FillPolicyImageData

#Region "Risk Data Model"
    <Serializable, DataContract()>
    Partial Public Class PolicyholderAddress
        Inherits InsObject

        ''' <summary>
        ''' Each DataMember Name equals its property name, so the XML elements carry the property
        ''' names. EmitDefaultValue:=False means a field holding Nothing produces no element at all,
        ''' rather than an empty or nil element.
        ''' </summary>
        <DataMember(Name:="HouseNumber", EmitDefaultValue:=False)> Private m_HouseNumber As String
        <DataMember(Name:="StreetName", EmitDefaultValue:=False)> Private m_StreetName As String
        <DataMember(Name:="ApartmentNumber", EmitDefaultValue:=False)> Private m_ApartmentNumber As String
        <DataMember(Name:="City", EmitDefaultValue:=False)> Private m_City As String
        <DataMember(Name:="State", EmitDefaultValue:=False)> Private m_State As String
        <DataMember(Name:="Zip", EmitDefaultValue:=False)> Private m_Zip As String
        ''' <summary>
        ''' Zip and ZipPlus4 are separate free-text strings, and neither is checked for length or
        ''' digits.
        ''' </summary>
        <DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)> Private m_ZipPlus4 As String
        <DataMember(Name:="County", EmitDefaultValue:=False)> Private m_County As String
        ''' <summary>
        ''' Key is stored and serialized like the other strings, and nothing in this class gives it
        ''' any further meaning.
        ''' </summary>
        <DataMember(Name:="Key", EmitDefaultValue:=False)> Private m_Key As String

        ''' <summary>
        ''' The setters store the value exactly as given, with no trimming. For example, City = "  "
        ''' stays "  " until a serialization pass, after which City reads back as "".
        ''' OnSerializingMethod sets it to Nothing and OnSerializedMethod then sets it to
        ''' String.Empty.
        ''' </summary>
        Public Property HouseNumber() As String
            Get
                Return m_HouseNumber
            End Get
            Set(ByVal value As String)
                m_HouseNumber = value
            End Set
        End Property
        Public Property StreetName() As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal value As String)
                m_StreetName = value
            End Set
        End Property
        Public Property ApartmentNumber() As String
            Get
                Return m_ApartmentNumber
            End Get
            Set(ByVal value As String)
                m_ApartmentNumber = value
            End Set
        End Property
        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                m_City = value
            End Set
        End Property
        Public Property State() As String
            Get
                Return m_State
            End Get
            Set(ByVal value As String)
                m_State = value
            End Set
        End Property
        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                m_Zip = value
            End Set
        End Property
        Public Property ZipPlus4() As String
            Get
                Return m_ZipPlus4
            End Get
            Set(ByVal value As String)
                m_ZipPlus4 = value
            End Set
        End Property
        Public Property County() As String
            Get
                Return m_County
            End Get
            Set(ByVal value As String)
                m_County = value
            End Set
        End Property
        Public Property Key() As String
            Get
                Return m_Key
            End Get
            Set(ByVal value As String)
                m_Key = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer runs this just before the object is written. String.IsNullOrWhiteSpace is
        ''' true for Nothing, "" and whitespace-only text alike, so each such field is cleared and
        ''' its element is omitted. Non-blank values are written unchanged, including any leading or
        ''' trailing spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on serializing
            If String.IsNullOrWhiteSpace(m_HouseNumber) Then
                ' Serialize empty strings as null for reduced xml size
                m_HouseNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StreetName) Then
                ' Serialize empty strings as null for reduced xml size
                m_StreetName = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ApartmentNumber) Then
                ' Serialize empty strings as null for reduced xml size
                m_ApartmentNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_City) Then
                ' Serialize empty strings as null for reduced xml size
                m_City = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_State) Then
                ' Serialize empty strings as null for reduced xml size
                m_State = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Zip) Then
                ' Serialize empty strings as null for reduced xml size
                m_Zip = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ZipPlus4) Then
                ' Serialize empty strings as null for reduced xml size
                m_ZipPlus4 = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_County) Then
                ' Serialize empty strings as null for reduced xml size
                m_County = Nothing
            End If
            ' Every string field must appear in this method, OnSerializedMethod and
            ' OnDeserializedMethod. A field added to this method alone stays Nothing after the
            ' write. A field added to none of them writes "" as an empty element and reads an
            ' absent element back as Nothing.
            If String.IsNullOrWhiteSpace(m_Key) Then
                ' Serialize empty strings as null for reduced xml size
                m_Key = Nothing
            End If
        End Sub

        ''' <summary>
        ''' The serializer runs this right after the object is written, so the live object does not
        ''' keep the Nothing values that were set only for output. It cannot tell which fields
        ''' OnSerializingMethod cleared, so a field that was already Nothing before the write also
        ''' ends up as String.Empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reset values to allow for future serialization
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run constructors or field initializers when it reads a
        ''' data contract type. A field whose element was omitted, because it was blank, therefore
        ''' arrives as Nothing. This method sets all nine strings to String.Empty, so right after
        ''' deserialization none of them is Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on deserializing
            If m_HouseNumber Is Nothing Then
                m_HouseNumber = String.Empty
            End If
            If m_StreetName Is Nothing Then
                m_StreetName = String.Empty
            End If
            If m_ApartmentNumber Is Nothing Then
                m_ApartmentNumber = String.Empty
            End If
            If m_City Is Nothing Then
                m_City = String.Empty
            End If
            If m_State Is Nothing Then
                m_State = String.Empty
            End If
            If m_Zip Is Nothing Then
                m_Zip = String.Empty
            End If
            If m_ZipPlus4 Is Nothing Then
                m_ZipPlus4 = String.Empty
            End If
            If m_County Is Nothing Then
                m_County = String.Empty
            End If
            If m_Key Is Nothing Then
                m_Key = String.Empty
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Holds one set of mortgage and prior-policy values as strings and uses the same
    ''' blank-to-Nothing handling as the address type. PriorExpirationDate is a String, not a Date,
    ''' so no date parsing, range or format is applied to it here.
    ''' </summary>
    <Serializable, DataContract()>
Public Class MortgageInformation
    Inherits InsObject
    ''' <summary>
    ''' Location and LocationNum are independent strings. The class neither links them nor checks
    ''' that LocationNum holds a number.
    ''' </summary>
    <DataMember(Name:="Location", EmitDefaultValue:=False)> Private m_Location As String
    <DataMember(Name:="AddInt", EmitDefaultValue:=False)> Private m_AddInt As String
    <DataMember(Name:="CompanyName", EmitDefaultValue:=False)> Private m_CompanyName As String
    <DataMember(Name:="LoanNumber", EmitDefaultValue:=False)> Private m_LoanNumber As String
    <DataMember(Name:="PriorPolicyNumber", EmitDefaultValue:=False)> Private m_PriorPolicyNumber As String
    <DataMember(Name:="PriorCarrierName", EmitDefaultValue:=False)> Private m_PriorCarrierName As String
    <DataMember(Name:="PriorExpirationDate", EmitDefaultValue:=False)> Private m_PriorExpirationDate As String
    <DataMember(Name:="Key", EmitDefaultValue:=False)> Private m_Key As String
    ''' <summary>
    ''' LocationNum is declared apart from the other fields, and its property also sits apart, yet
    ''' it takes part in all three serialization hooks like the rest.
    ''' </summary>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As String

    Public Property Location() As String
        Get
            Return m_Location
        End Get
        Set(ByVal value As String)
            m_Location = value
        End Set
    End Property
    Public Property AddInt() As String
        Get
            Return m_AddInt
        End Get
        Set(ByVal value As String)
            m_AddInt = value
        End Set
    End Property
    Public Property CompanyName() As String
        Get
            Return m_CompanyName
        End Get
        Set(ByVal value As String)
            m_CompanyName = value
        End Set
    End Property
    Public Property LoanNumber() As String
        Get
            Return m_LoanNumber
        End Get
        Set(ByVal value As String)
            m_LoanNumber = value
        End Set
    End Property
    Public Property PriorPolicyNumber() As String
        Get
            Return m_PriorPolicyNumber
        End Get
        Set(ByVal value As String)
            m_PriorPolicyNumber = value
        End Set
    End Property
    Public Property PriorCarrierName() As String
        Get
            Return m_PriorCarrierName
        End Get
        Set(ByVal value As String)
            m_PriorCarrierName = value
        End Set
    End Property
    Public Property PriorExpirationDate() As String
        Get
            Return m_PriorExpirationDate
        End Get
        Set(ByVal value As String)
            m_PriorExpirationDate = value
        End Set
    End Property
    Public Property Key() As String
        Get
            Return m_Key
        End Get
        Set(ByVal value As String)
            m_Key = value
        End Set
    End Property

    Public Property LocationNum() As String
        Get
            Return m_LocationNum
        End Get
        Set(ByVal value As String)
            m_LocationNum = value
        End Set
    End Property

    ''' <summary>
    ''' Same clearing rule as the address type, applied to all nine strings. For example, a
    ''' PriorPolicyNumber of "" or "   " is sent with no PriorPolicyNumber element at all.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Implements/overrides logic performed on serializing
        If String.IsNullOrWhiteSpace(m_Location) Then
            ' Serialize empty strings as null for reduced xml size
            m_Location = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_AddInt) Then
            ' Serialize empty strings as null for reduced xml size
            m_AddInt = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_CompanyName) Then
            ' Serialize empty strings as null for reduced xml size
            m_CompanyName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LoanNumber) Then
            ' Serialize empty strings as null for reduced xml size
            m_LoanNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PriorPolicyNumber) Then
            ' Serialize empty strings as null for reduced xml size
            m_PriorPolicyNumber = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PriorCarrierName) Then
            ' Serialize empty strings as null for reduced xml size
            m_PriorCarrierName = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_PriorExpirationDate) Then
            ' Serialize empty strings as null for reduced xml size
            m_PriorExpirationDate = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_Key) Then
            ' Serialize empty strings as null for reduced xml size
            m_Key = Nothing
        End If
        If String.IsNullOrWhiteSpace(m_LocationNum) Then
            ' Serialize empty strings as null for reduced xml size
            m_LocationNum = Nothing
        End If
    End Sub

    ''' <summary>
    ''' For example, a LoanNumber of "   " is written without a LoanNumber element and reads as ""
    ''' on this object afterwards. The deserialized copy holds "" as well, through
    ''' OnDeserializedMethod.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Reset values to allow for future serialization
        If m_Location Is Nothing Then
            m_Location = String.Empty
        End If
        If m_AddInt Is Nothing Then
            m_AddInt = String.Empty
        End If
        If m_CompanyName Is Nothing Then
            m_CompanyName = String.Empty
        End If
        If m_LoanNumber Is Nothing Then
            m_LoanNumber = String.Empty
        End If
        If m_PriorPolicyNumber Is Nothing Then
            m_PriorPolicyNumber = String.Empty
        End If
        If m_PriorCarrierName Is Nothing Then
            m_PriorCarrierName = String.Empty
        End If
        If m_PriorExpirationDate Is Nothing Then
            m_PriorExpirationDate = String.Empty
        End If
        If m_Key Is Nothing Then
            m_Key = String.Empty
        End If
        If m_LocationNum Is Nothing Then
            m_LocationNum = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' After reading, all nine strings are non-null, so code can compare PriorCarrierName or call
    ''' string methods on AddInt without first testing for Nothing.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
        ' Implements/overrides logic performed on deserializing
        If m_Location Is Nothing Then
            m_Location = String.Empty
        End If
        If m_AddInt Is Nothing Then
            m_AddInt = String.Empty
        End If
        If m_CompanyName Is Nothing Then
            m_CompanyName = String.Empty
        End If
        If m_LoanNumber Is Nothing Then
            m_LoanNumber = String.Empty
        End If
        If m_PriorPolicyNumber Is Nothing Then
            m_PriorPolicyNumber = String.Empty
        End If
        If m_PriorCarrierName Is Nothing Then
            m_PriorCarrierName = String.Empty
        End If
        If m_PriorExpirationDate Is Nothing Then
            m_PriorExpirationDate = String.Empty
        End If
        If m_Key Is Nothing Then
            m_Key = String.Empty
        End If
        If m_LocationNum Is Nothing Then
            m_LocationNum = String.Empty
        End If
    End Sub
End Class


    <Serializable, DataContract()> _
    Partial Public Class RiskVehicle
        Inherits InsObject

        ''' <summary>
        ''' Eight of the fields are strings that go through the blank-to-Nothing hooks. Selected and
        ''' StatusCode are value types and never appear in the hooks.
        ''' </summary>
        <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> Private m_VehicleNum As String
        ''' <summary>
        ''' Year is a String, so no numeric range is enforced. "" and whitespace-only values are
        ''' treated as missing when sent.
        ''' </summary>
        <DataMember(Name:="Year", EmitDefaultValue:=False)> Private m_Year As String
        <DataMember(Name:="Make", EmitDefaultValue:=False)> Private m_Make As String
        <DataMember(Name:="Model", EmitDefaultValue:=False)> Private m_Model As String
        <DataMember(Name:="VIN", EmitDefaultValue:=False)> Private m_VIN As String
        <DataMember(Name:="LicensePlateNum", EmitDefaultValue:=False)> Private m_LicensePlateNum As String
        <DataMember(Name:="LicensePlateState", EmitDefaultValue:=False)> Private m_LicensePlateState As String
        <DataMember(Name:="Classification", EmitDefaultValue:=False)> Private m_Classification As String
        ''' <summary>
        ''' With EmitDefaultValue:=False, a Selected of False or a StatusCode of 0 is simply not
        ''' written. On reading, the absent element leaves the field at that same default, so no
        ''' hook is needed for either field.
        ''' </summary>
        <DataMember(Name:="Selected", EmitDefaultValue:=False)> Private m_Selected As Boolean
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)> Private m_StatusCode As Integer

        Public Property VehicleNum() As String
            Get
                Return m_VehicleNum
            End Get
            Set(ByVal value As String)
                m_VehicleNum = value
            End Set
        End Property
        Public Property Year() As String
            Get
                Return m_Year
            End Get
            Set(ByVal value As String)
                m_Year = value
            End Set
        End Property
        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(ByVal value As String)
                m_Make = value
            End Set
        End Property
        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                m_Model = value
            End Set
        End Property
        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(ByVal value As String)
                m_VIN = value
            End Set
        End Property
        Public Property LicensePlateNum() As String
            Get
                Return m_LicensePlateNum
            End Get
            Set(ByVal value As String)
                m_LicensePlateNum = value
            End Set
        End Property
        Public Property LicensePlateState() As String
            Get
                Return m_LicensePlateState
            End Get
            Set(ByVal value As String)
                m_LicensePlateState = value
            End Set
        End Property
        Public Property Classification() As String
            Get
                Return m_Classification
            End Get
            Set(ByVal value As String)
                m_Classification = value
            End Set
        End Property
        ''' <summary>
        ''' StatusCode accepts any Integer, and nothing here limits it to particular codes.
        ''' </summary>
        Public Property StatusCode() As Integer
            Get
                Return m_StatusCode
            End Get
            Set(ByVal value As Integer)
                m_StatusCode = value
            End Set
        End Property
        Public Property Selected() As Boolean
            Get
                Return m_Selected
            End Get
            Set(ByVal value As Boolean)
                m_Selected = value
            End Set
        End Property

        ''' <summary>
        ''' Only blank strings are cleared. A value with surrounding spaces around other text, such
        ''' as " ABC ", is written with its spaces intact.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on serializing
            If String.IsNullOrWhiteSpace(m_VehicleNum) Then
                ' Serialize empty strings as null for reduced xml size
                m_VehicleNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Year) Then
                ' Serialize empty strings as null for reduced xml size
                m_Year = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Make) Then
                ' Serialize empty strings as null for reduced xml size
                m_Make = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Model) Then
                ' Serialize empty strings as null for reduced xml size
                m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_VIN) Then
                ' Serialize empty strings as null for reduced xml size
                m_VIN = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LicensePlateNum) Then
                ' Serialize empty strings as null for reduced xml size
                m_LicensePlateNum = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_LicensePlateState) Then
                ' Serialize empty strings as null for reduced xml size
                m_LicensePlateState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Classification) Then
                ' Serialize empty strings as null for reduced xml size
                m_Classification = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Puts the cleared strings back to String.Empty. The vehicle can then be serialized again,
        ''' or used by other code, without meeting Nothing in any of its eight string fields.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Reset values to allow for future serialization
            If m_VehicleNum Is Nothing Then
                m_VehicleNum = String.Empty
            End If
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            If m_LicensePlateNum Is Nothing Then
                m_LicensePlateNum = String.Empty
            End If
            If m_LicensePlateState Is Nothing Then
                m_LicensePlateState = String.Empty
            End If
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' After reading, any string without an element becomes String.Empty. Selected and
        ''' StatusCode keep whatever was read, or False and 0 when their elements were absent.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' Implements/overrides logic performed on deserializing
            If m_VehicleNum Is Nothing Then
                m_VehicleNum = String.Empty
            End If
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Make Is Nothing Then
                m_Make = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_VIN Is Nothing Then
                m_VIN = String.Empty
            End If
            If m_LicensePlateNum Is Nothing Then
                m_LicensePlateNum = String.Empty
            End If
            If m_LicensePlateState Is Nothing Then
                m_LicensePlateState = String.Empty
            End If
            If m_Classification Is Nothing Then
                m_Classification = String.Empty
            End If
        End Sub
    End Class
#End Region
End Namespace
