' Holds one address with its location details and a parallel set of strings whose names end in
' Fsi. Each field is exposed through a property whose setter hands the change to the inherited
' SetFieldValue helper. IsEmpty reports whether every field still holds its default, and it treats
' null and empty strings alike. The three serializer callbacks share one rule. Before writing,
' blank strings and empty dates are put into their nothing form so EmitDefaultValue:=False leaves
' them out. After writing or reading, they are turned back into empty values so callers see
' String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects

    ''' <summary>
    ''' Every member is a private or protected field marked DataMember with EmitDefaultValue:=False,
    ''' so the contract is built from fields rather than properties. Any field at its default
    ''' (Nothing, 0, False) is left out of the output entirely, and the serializer callbacks below
    ''' rely on that.
    ''' </summary>
    <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AddressLocationInformation
        Inherits InsObject
        Implements IStatusCode
#Region "Constructors"

        ''' <summary>
        ''' Only fourteen of the twenty string fields are set to String.Empty here. m_City,
        ''' m_County, m_StateCode, m_Zip, m_ZipPlus4 and m_ZipPlus4Fsi are left as Nothing, so their
        ''' getters return Nothing on a fresh instance until a value is set or a serialization pass
        ''' runs OnSerializedMethod.
        ''' </summary>
        Public Sub New()
            m_Classification = String.Empty
            m_GroupUsageIndicator = String.Empty
            m_HouseNum = String.Empty
            m_StreetName = String.Empty
            m_ApartmentNum = String.Empty
            m_PoBox = String.Empty
            m_Other = String.Empty
            m_StateAbbreviation = String.Empty
            m_HouseNumberFsi = String.Empty
            m_StreetNameFsi = String.Empty
            m_ApartmentNumberFsi = String.Empty
            m_CityFsi = String.Empty
            m_StateFsi = String.Empty
            m_ZipFsi = String.Empty
        End Sub

#End Region

#Region "Methods"

        ''' <summary>
        ''' Declared Shadows rather than Overrides, so this check runs only when the call is made
        ''' through an AddressLocationInformation reference; a call through a base-class reference
        ''' does not reach it. It returns False at the first of the 32 data fields that differs from
        ''' its default, and True only when all of them are at default.
        ''' </summary>
        Public Shadows Function IsEmpty() As Boolean
            ' Strings
            If Not String.IsNullOrEmpty(m_Classification) Then Return False
            ' Strings are tested with IsNullOrEmpty, so a whitespace-only value such as "  "
            ' counts as filled here, even though OnSerializingMethod treats it as blank.
            If Not String.IsNullOrEmpty(m_GroupUsageIndicator) Then Return False
            If Not String.IsNullOrEmpty(m_HouseNum) Then Return False
            If Not String.IsNullOrEmpty(m_StreetName) Then Return False
            If Not String.IsNullOrEmpty(m_ApartmentNum) Then Return False
            ' m_City is one of the strings the constructor leaves as Nothing; IsNullOrEmpty treats
            ' that the same as String.Empty, so a new instance still counts as empty.
            If Not String.IsNullOrEmpty(m_City) Then Return False
            If m_AddressId <> 0 Then Return False
            If m_AddressNum <> 0 Then Return False
            If Not String.IsNullOrEmpty(m_PoBox) Then Return False
            If Not String.IsNullOrEmpty(m_Other) Then Return False
            If Not String.IsNullOrEmpty(m_County) Then Return False
            If m_NameAddressSourceId <> 0 Then Return False
            If m_StateId <> 0 Then Return False
            If Not String.IsNullOrEmpty(m_StateAbbreviation) Then Return False
            If Not String.IsNullOrEmpty(m_StateCode) Then Return False
            If Not String.IsNullOrEmpty(m_Zip) Then Return False
            If Not String.IsNullOrEmpty(m_ZipPlus4) Then Return False
            If m_TimeAtAddressYears <> 0 Then Return False
            If m_TimeAtAddressMonths <> 0 Then Return False
            ' Dates are judged by InsDateTime's own IsEmpty rather than by comparing with a value
            ' here, so that type decides what counts as an empty date.
            If Not m_DateFirstAtAddress.IsEmpty() Then Return False
            If Not m_DateLastAtAddress.IsEmpty() Then Return False
            If Not String.IsNullOrEmpty(m_HouseNumberFsi) Then Return False
            If Not String.IsNullOrEmpty(m_StreetNameFsi) Then Return False
            If Not String.IsNullOrEmpty(m_ApartmentNumberFsi) Then Return False
            If Not String.IsNullOrEmpty(m_CityFsi) Then Return False
            If Not String.IsNullOrEmpty(m_StateFsi) Then Return False
            If Not String.IsNullOrEmpty(m_ZipFsi) Then Return False
            If Not String.IsNullOrEmpty(m_ZipPlus4Fsi) Then Return False
            ' Numbers
            If m_LocationNum <> 0 Then Return False
            If m_PersonalLiabilityNum <> 0 Then Return False
            ' StatusCode counts as data, so setting only the status through IStatusCode makes the
            ' object non-empty.
            If m_StatusCode <> 0 Then Return False
            ' booleans
            If m_Verified Then Return False
            Return True
        End Function

#End Region

#Region "Data Members"

        <DataMember(Name:="Classification", EmitDefaultValue:=False)>
        Private m_Classification As String

        <DataMember(Name:="GroupUsageIndicator", EmitDefaultValue:=False)>
        Private m_GroupUsageIndicator As String

        <DataMember(Name:="HouseNum", EmitDefaultValue:=False)>
        Private m_HouseNum As String

        <DataMember(Name:="StreetName", EmitDefaultValue:=False)>
        Private m_StreetName As String

        <DataMember(Name:="ApartmentNum", EmitDefaultValue:=False)>
        Private m_ApartmentNum As String

        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Private m_City As String

        ''' <summary>
        ''' A zero id is omitted from serialized output and reads back as 0, so 0 is the one value
        ''' that cannot be told apart from an absent member; the same holds for every Int32 field
        ''' below.
        ''' </summary>
        <DataMember(Name:="AddressId", EmitDefaultValue:=False)>
        Private m_AddressId As Int32

        <DataMember(Name:="AddressNum", EmitDefaultValue:=False)>
        Private m_AddressNum As Int32

        <DataMember(Name:="PoBox", EmitDefaultValue:=False)>
        Private m_PoBox As String

        <DataMember(Name:="Other", EmitDefaultValue:=False)>
        Private m_Other As String

        <DataMember(Name:="County", EmitDefaultValue:=False)>
        Private m_County As String

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)>
        Private m_NameAddressSourceId As Int32

        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Private m_StateId As Int32

        <DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)>
        Private m_StateAbbreviation As String

        <DataMember(Name:="StateCode", EmitDefaultValue:=False)>
        Private m_StateCode As String

        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Private m_Zip As String

        <DataMember(Name:="ZipPlus4", EmitDefaultValue:=False)>
        Private m_ZipPlus4 As String

        <DataMember(Name:="TimeAtAddressYears", EmitDefaultValue:=False)>
        Private m_TimeAtAddressYears As Int32

        <DataMember(Name:="TimeAtAddressMonths", EmitDefaultValue:=False)>
        Private m_TimeAtAddressMonths As Int32

        ''' <summary>
        ''' When this date is empty it is switched to its nothing state before writing so it can be
        ''' omitted, and switched back afterwards; see the serializer callbacks.
        ''' </summary>
        <DataMember(Name:="DateFirstAtAddress", EmitDefaultValue:=False)>
        Private m_DateFirstAtAddress As InsDateTime

        <DataMember(Name:="DateLastAtAddress", EmitDefaultValue:=False)>
        Private m_DateLastAtAddress As InsDateTime

        <DataMember(Name:="HouseNumberFsi", EmitDefaultValue:=False)>
        Private m_HouseNumberFsi As String

        <DataMember(Name:="StreetNameFsi", EmitDefaultValue:=False)>
        Private m_StreetNameFsi As String

        <DataMember(Name:="ApartmentNumberFsi", EmitDefaultValue:=False)>
        Private m_ApartmentNumberFsi As String

        <DataMember(Name:="CityFsi", EmitDefaultValue:=False)>
        Private m_CityFsi As String

        <DataMember(Name:="StateFsi", EmitDefaultValue:=False)>
        Private m_StateFsi As String

        <DataMember(Name:="ZipFsi", EmitDefaultValue:=False)>
        Private m_ZipFsi As String

        <DataMember(Name:="ZipPlus4Fsi", EmitDefaultValue:=False)>
        Private m_ZipPlus4Fsi As String

        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Private m_LocationNum As Int32

        <DataMember(Name:="PersonalLiabilityNum", EmitDefaultValue:=False)>
        Private m_PersonalLiabilityNum As Int32

        ''' <summary>
        ''' This is the only Protected data field, so subclasses can write the status directly,
        ''' which bypasses the SetFieldValue call that the StatusCode setter makes.
        ''' </summary>
        <DataMember(Name:="StatusCode", EmitDefaultValue:=False)>
        Protected m_StatusCode As Int32

        ''' <summary>
        ''' A False value is never written because of EmitDefaultValue:=False; a reader that finds
        ''' Verified missing gets False.
        ''' </summary>
        <DataMember(Name:="Verified", EmitDefaultValue:=False)>
        Private m_Verified As Boolean

#End Region

#Region "Properties"

        ''' <summary>
        ''' Every property here has the same shape: the getter returns the backing field as stored,
        ''' and the setter passes the field ByRef with the new value, the member name and True to
        ''' SetFieldValue, assigning nothing itself. A new field must follow this shape, be added to
        ''' IsEmpty and, if it is a string, be added to all three serializer callbacks.
        ''' </summary>
        Public Property Classification As String
            Get
                Return m_Classification
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Classification, Value, "Classification", True)
            End Set
        End Property

        Public Property GroupUsageIndicator As String
            Get
                Return m_GroupUsageIndicator
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_GroupUsageIndicator, Value, "GroupUsageIndicator", True)
            End Set
        End Property

        Public Property HouseNum As String
            Get
                Return m_HouseNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_HouseNum, Value, "HouseNum", True)
            End Set
        End Property

        Public Property StreetName As String
            Get
                Return m_StreetName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_StreetName, Value, "StreetName", True)
            End Set
        End Property

        Public Property ApartmentNum As String
            Get
                Return m_ApartmentNum
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ApartmentNum, Value, "ApartmentNum", True)
            End Set
        End Property

        Public Property City As String
            Get
                ' On a new instance this returns Nothing rather than String.Empty until City is
                ' set or the object has been through serialization.
                Return m_City
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_City, Value, "City", True)
            End Set
        End Property

        Public Property AddressId As Int32
            Get
                Return m_AddressId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_AddressId, Value, "AddressId", True)
            End Set
        End Property

        Public Property AddressNum As Int32
            Get
                Return m_AddressNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_AddressNum, Value, "AddressNum", True)
            End Set
        End Property

        Public Property PoBox As String
            Get
                Return m_PoBox
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_PoBox, Value, "PoBox", True)

            End Set
        End Property

        Public Property Other As String
            Get
                Return m_Other
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Other, Value, "Other", True)
            End Set
        End Property

        Public Property County As String
            Get
                Return m_County
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_County, Value, "County", True)

            End Set
        End Property

        Public Property NameAddressSourceId As Int32
            Get
                Return m_NameAddressSourceId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_NameAddressSourceId, Value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property StateId As Int32
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_StateId, Value, "StateId", True)
            End Set
        End Property

        Public Property StateAbbreviation As String
            Get
                Return m_StateAbbreviation
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_StateAbbreviation, Value, "StateAbbreviation", True)

            End Set
        End Property

        Public Property StateCode As String
            Get
                Return m_StateCode
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_StateCode, Value, "StateCode", True)

            End Set
        End Property

        Public Property Zip As String
            Get
                Return m_Zip
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_Zip, Value, "Zip", True)

            End Set
        End Property

        Public Property ZipPlus4 As String
            Get
                Return m_ZipPlus4
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ZipPlus4, Value, "ZipPlus4", True)

            End Set
        End Property

        ''' <summary>
        ''' The setter itself checks no range: any Int32, including a negative value, goes to
        ''' SetFieldValue unchanged, and nothing here relates TimeAtAddressYears to
        ''' TimeAtAddressMonths.
        ''' </summary>
        Public Property TimeAtAddressYears As Int32
            Get
                Return m_TimeAtAddressYears
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_TimeAtAddressYears, Value, "TimeAtAddressYears", True)

            End Set
        End Property

        Public Property TimeAtAddressMonths As Int32
            Get
                Return m_TimeAtAddressMonths
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_TimeAtAddressMonths, Value, "TimeAtAddressMonths", True)

            End Set
        End Property

        ''' <summary>
        ''' Setting a date replaces the whole InsDateTime value; the serializer callbacks later call
        ''' IsEmpty, SetToNothing, IsNothing and SetToEmpty on whatever is stored here.
        ''' </summary>
        Public Property DateFirstAtAddress As InsDateTime
            Get
                Return m_DateFirstAtAddress
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateFirstAtAddress, Value, "DateFirstAtAddress", True)

            End Set
        End Property

        Public Property DateLastAtAddress As InsDateTime
            Get
                Return m_DateLastAtAddress
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateLastAtAddress, Value, "DateLastAtAddress", True)

            End Set
        End Property

        Public Property HouseNumberFsi As String
            Get
                Return m_HouseNumberFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_HouseNumberFsi, Value, "HouseNumberFsi", True)

            End Set
        End Property

        Public Property StreetNameFsi As String
            Get
                Return m_StreetNameFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_StreetNameFsi, Value, "StreetNameFsi", True)

            End Set
        End Property

        Public Property ApartmentNumberFsi As String
            Get
                Return m_ApartmentNumberFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ApartmentNumberFsi, Value, "ApartmentNumberFsi", True)

            End Set
        End Property

        Public Property CityFsi As String
            Get
                Return m_CityFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_CityFsi, Value, "CityFsi", True)

            End Set
        End Property

        Public Property StateFsi As String
            Get
                Return m_StateFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_StateFsi, Value, "StateFsi", True)

            End Set
        End Property

        Public Property ZipFsi As String
            Get
                Return m_ZipFsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ZipFsi, Value, "ZipFsi", True)
            End Set
        End Property

        Public Property ZipPlus4Fsi As String
            Get
                Return m_ZipPlus4Fsi
            End Get
            Set(ByVal Value As String)
                SetFieldValue(Of String)(m_ZipPlus4Fsi, Value, "ZipPlus4Fsi", True)
            End Set
        End Property

        Public Property LocationNum As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_LocationNum, Value, "LocationNum", True)
            End Set
        End Property

        Public Property PersonalLiabilityNum As Int32
            Get
                Return m_PersonalLiabilityNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(Of Int32)(m_PersonalLiabilityNum, Value, "PersonalLiabilityNum", True)
            End Set
        End Property

#Region "Implements IStatusCode"

        ''' <summary>
        ''' Code that knows only the IStatusCode interface reads and writes m_StatusCode through
        ''' this property and its SetFieldValue call.
        ''' </summary>
        Public Property StatusCode As Int32 Implements IStatusCode.StatusCode
            Get
                Return m_StatusCode
            End Get
            Set(Value As Int32)
                SetFieldValue(Of Int32)(m_StatusCode, Value, "StatusCode", True)
            End Set
        End Property

#End Region

        Public Property Verified As Boolean
            Get
                Return m_Verified
            End Get
            Set(ByVal Value As Boolean)
                SetFieldValue(Of Boolean)(m_Verified, Value, "Verified", True)
            End Set
        End Property

#End Region

#Region "DataContract Serializer Events"

        ''' <summary>
        ''' Runs just before the DataContractSerializer writes the object. Blank strings,
        ''' whitespace-only ones included, become Nothing, and empty dates are put into their
        ''' nothing state, so EmitDefaultValue:=False drops them instead of writing empty elements.
        ''' This changes the live object, and OnSerializedMethod must run afterwards to restore it.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Classification) Then m_Classification = Nothing
            If String.IsNullOrWhiteSpace(m_GroupUsageIndicator) Then m_GroupUsageIndicator = Nothing
            ' Example: with HouseNum = "   ", this line sets it to Nothing and the member is left
            ' out of the output. OnSerializedMethod then sets it to String.Empty, so the sender's
            ' own value changes from three spaces to an empty string, and IsEmpty may now return
            ' True where it returned False before.
            If String.IsNullOrWhiteSpace(m_HouseNum) Then m_HouseNum = Nothing
            If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(m_ApartmentNum) Then m_ApartmentNum = Nothing
            If String.IsNullOrWhiteSpace(m_City) Then m_City = Nothing
            If String.IsNullOrWhiteSpace(m_PoBox) Then m_PoBox = Nothing
            If String.IsNullOrWhiteSpace(m_Other) Then m_Other = Nothing
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
            If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then m_StateAbbreviation = Nothing
            If String.IsNullOrWhiteSpace(m_StateCode) Then m_StateCode = Nothing
            If String.IsNullOrWhiteSpace(m_Zip) Then m_Zip = Nothing
            If String.IsNullOrWhiteSpace(m_ZipPlus4) Then m_ZipPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_HouseNumberFsi) Then m_HouseNumberFsi = Nothing
            If String.IsNullOrWhiteSpace(m_StreetNameFsi) Then m_StreetNameFsi = Nothing
            If String.IsNullOrWhiteSpace(m_ApartmentNumberFsi) Then m_ApartmentNumberFsi = Nothing
            If String.IsNullOrWhiteSpace(m_CityFsi) Then m_CityFsi = Nothing
            If String.IsNullOrWhiteSpace(m_StateFsi) Then m_StateFsi = Nothing
            If String.IsNullOrWhiteSpace(m_ZipFsi) Then m_ZipFsi = Nothing
            If String.IsNullOrWhiteSpace(m_ZipPlus4Fsi) Then m_ZipPlus4Fsi = Nothing


            ' Dates get the same treatment as the blank strings through SetToNothing, and both
            ' later callbacks undo it with SetToEmpty.
            If Me.m_DateFirstAtAddress.IsEmpty() Then Me.m_DateFirstAtAddress.SetToNothing()
            If Me.m_DateLastAtAddress.IsEmpty() Then Me.m_DateLastAtAddress.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing and turns every Nothing string into String.Empty and every
        ''' nothing-state date into an empty one, undoing OnSerializingMethod. It also catches
        ''' strings that were already Nothing before serialization, such as a City that was never
        ''' set, so after one serialization pass none of the twenty string fields is Nothing.
        ''' </summary>
        <OnSerialized>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_GroupUsageIndicator Is Nothing Then m_GroupUsageIndicator = String.Empty
            If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_ApartmentNum Is Nothing Then m_ApartmentNum = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_PoBox Is Nothing Then m_PoBox = String.Empty
            If m_Other Is Nothing Then m_Other = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_ZipPlus4 Is Nothing Then m_ZipPlus4 = String.Empty
            If m_HouseNumberFsi Is Nothing Then m_HouseNumberFsi = String.Empty
            If m_StreetNameFsi Is Nothing Then m_StreetNameFsi = String.Empty
            If m_ApartmentNumberFsi Is Nothing Then m_ApartmentNumberFsi = String.Empty
            If m_CityFsi Is Nothing Then m_CityFsi = String.Empty
            If m_StateFsi Is Nothing Then m_StateFsi = String.Empty
            If m_ZipFsi Is Nothing Then m_ZipFsi = String.Empty
            If m_ZipPlus4Fsi Is Nothing Then m_ZipPlus4Fsi = String.Empty
            ' IsNothing pairs with SetToNothing above, so only dates in their nothing state are
            ' set back to empty; dates holding a value are left untouched.
            If Me.m_DateFirstAtAddress.IsNothing() Then Me.m_DateFirstAtAddress.SetToEmpty()
            If Me.m_DateLastAtAddress.IsNothing() Then Me.m_DateLastAtAddress.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The DataContractSerializer does not run the constructor, and members missing from the
        ''' input stay Nothing, so this gives all twenty strings String.Empty and sets nothing-state
        ''' dates to empty. Its list must match OnSerializedMethod's, or a field omitted on write
        ''' would come back as Nothing on read.
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Classification Is Nothing Then m_Classification = String.Empty
            If m_GroupUsageIndicator Is Nothing Then m_GroupUsageIndicator = String.Empty
            If m_HouseNum Is Nothing Then m_HouseNum = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_ApartmentNum Is Nothing Then m_ApartmentNum = String.Empty
            If m_City Is Nothing Then m_City = String.Empty
            If m_PoBox Is Nothing Then m_PoBox = String.Empty
            If m_Other Is Nothing Then m_Other = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
            If m_StateCode Is Nothing Then m_StateCode = String.Empty
            If m_Zip Is Nothing Then m_Zip = String.Empty
            If m_ZipPlus4 Is Nothing Then m_ZipPlus4 = String.Empty
            If m_HouseNumberFsi Is Nothing Then m_HouseNumberFsi = String.Empty
            If m_StreetNameFsi Is Nothing Then m_StreetNameFsi = String.Empty
            If m_ApartmentNumberFsi Is Nothing Then m_ApartmentNumberFsi = String.Empty
            If m_CityFsi Is Nothing Then m_CityFsi = String.Empty
            If m_StateFsi Is Nothing Then m_StateFsi = String.Empty
            If m_ZipFsi Is Nothing Then m_ZipFsi = String.Empty
            If m_ZipPlus4Fsi Is Nothing Then m_ZipPlus4Fsi = String.Empty
            If Me.m_DateFirstAtAddress.IsNothing() Then Me.m_DateFirstAtAddress.SetToEmpty()
            If Me.m_DateLastAtAddress.IsNothing() Then Me.m_DateLastAtAddress.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
