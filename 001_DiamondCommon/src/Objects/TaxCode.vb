Imports System.Runtime.Serialization

Namespace Objects
    ''' <summary>
    ''' One tax code row matched to an address. Every string field starts as String.Empty and is
    ''' sent as absent when it is empty or whitespace. The three callbacks below keep that rule in
    ''' step, so a new string field needs a line in each of them.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class TaxCode
        Inherits InsObject

        ''' <summary>
        ''' EmitDefaultValue:=False means a False value is left off the message, and a missing
        ''' member reads back as False. A receiver therefore cannot tell "not a match" from "not
        ''' sent". The False initializer is the same as the Boolean default.
        ''' </summary>
        <Attributes.DataField("exact_match")>
        <DataMember(EmitDefaultValue:=False, Name:="ExactMatch")>
        Private m_ExactMatch As Boolean = False
        ''' <summary>
        ''' The DataField text and the DataMember Name are given separately, so renaming this field
        ''' or its property leaves the message name "State" as it is. The lower-case m_state is the
        ''' name the three callbacks use.
        ''' </summary>
        <Attributes.DataField("state")>
        <DataMember(EmitDefaultValue:=False, Name:="State")>
        Private m_state As String = String.Empty
        ''' <summary>
        ''' Like every string field here, it starts as String.Empty and is one of the 13 fields the
        ''' callbacks switch between Nothing and String.Empty.
        ''' </summary>
        <Attributes.DataField("county")>
        <DataMember(EmitDefaultValue:=False, Name:="County")>
        Private m_County As String = String.Empty
        <Attributes.DataField("city_name")>
        <DataMember(EmitDefaultValue:=False, Name:="CityName")>
        Private m_CityName As String = String.Empty
        <Attributes.DataField("citytype")>
        <DataMember(EmitDefaultValue:=False, Name:="CityType")>
        Private m_CityType As String = String.Empty
        ''' <summary>
        ''' This is held as text, unlike the Integer fields below, so a leading zero in a value such
        ''' as "01" is kept as given.
        ''' </summary>
        <Attributes.DataField("ta_fips")>
        <DataMember(EmitDefaultValue:=False, Name:="TaFips")>
        Private m_TaFips As String = String.Empty
        ''' <summary>
        ''' The DataField string and the DataMember Name are spelled differently here. Keep each
        ''' exactly as it stands, because the message is matched on the Name "FireDistrict", not on
        ''' the field name.
        ''' </summary>
        <Attributes.DataField("fire_distric")>
        <DataMember(EmitDefaultValue:=False, Name:="FireDistrict")>
        Private m_FireDistrict As String = String.Empty
        <Attributes.DataField("sp_tax_code")>
        <DataMember(EmitDefaultValue:=False, Name:="SpTaxCode")>
        Private m_SpTaxCode As String = String.Empty
        ''' <summary>
        ''' Held as an Integer, so leading zeros are not kept: 02134 is stored and sent as 2134. A
        ''' value of 0 is left off the message.
        ''' </summary>
        <Attributes.DataField("zip")>
        <DataMember(EmitDefaultValue:=False, Name:="Zip")>
        Private m_Zip As Integer
        <Attributes.DataField("street_prefix")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetPrefix")>
        Private m_StreetPrefix As String = String.Empty
        <Attributes.DataField("street_name")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetName")>
        Private m_StreetName As String = String.Empty
        <Attributes.DataField("street_suffix")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetSuffix")>
        Private m_StreetSuffix As String = String.Empty
        <Attributes.DataField("street_type")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetType")>
        Private m_StreetType As String = String.Empty
        ''' <summary>
        ''' The low and high street numbers are strings, so a value such as "12A" is kept as given.
        ''' Nothing in this class compares the two bounds or checks that low is at most high.
        ''' </summary>
        <Attributes.DataField("streetnumber_lowrange")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetNumberLowRange")>
        Private m_StreetNumberLowRange As String = String.Empty
        <Attributes.DataField("streetnumber_highrange")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetNumberHighRange")>
        Private m_StreetNumberHighRange As String = String.Empty
        ''' <summary>
        ''' A value of 0 is left off the message, and an absent member reads back as 0, so 0 and
        ''' "not sent" look the same to a receiver. The same holds for every Integer field below.
        ''' </summary>
        <Attributes.DataField("taxcodestreetnumbertype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCodeStreetNumberTypeId")>
        Private m_TaxCodeStreetNumberTypeId As Integer
        ''' <summary>
        ''' This is held as an Integer like Zip, so leading zeros are not kept: "041" would be
        ''' stored and sent as 41.
        ''' </summary>
        <Attributes.DataField("taxcode_county_fips_code")>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCodeCountyFIPSCode")>
        Private m_TaxCodeCountyFIPSCode As Integer
        <Attributes.DataField("taxcodeaddressmatchtype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCodeAddressMatchTypeId")>
        Private m_TaxCodeAddressMatchTypeId As Integer
        ''' <summary>
        ''' A count of 0 is not written, so a receiver sees the member missing rather than a zero.
        ''' </summary>
        <Attributes.DataField("street_record_count")>
        <DataMember(EmitDefaultValue:=False, Name:="StreetRecordCount")>
        Private m_StreetRecordCount As Integer
        <Attributes.DataField("taxcodekytype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="TaxCodeKYTypeId")>
        Private m_TaxCodeKYTypeId As Integer
        ''' <summary>
        ''' Unlike the other fields here, this one is Protected and has no initial value. The
        ''' callbacks handle it through its own IsEmpty/IsNothing and SetToNothing/SetToEmpty
        ''' members rather than a Nothing test.
        ''' </summary>
        <Attributes.DataField("revision_date")>
        <DataMember(EmitDefaultValue:=False, Name:="RevisionDate")>
        Protected m_RevisionDate As InsDateTime
        ''' <summary>
        ''' This is not touched by any callback, since EmitDefaultValue already drops its default of
        ''' 0.
        ''' </summary>
        <Attributes.DataField("ranking")>
        <DataMember(EmitDefaultValue:=False, Name:="Ranking")>
        Private m_Ranking As Integer

        ''' <summary>
        ''' Field initializers run only through this constructor, which the serializer skips when it
        ''' creates the object. That is why OnDeserializedMethod restores String.Empty.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Assigns the field directly instead of going through SetFieldValue as most properties
        ''' here do. Ranking does the same.
        ''' </summary>
        Public Property ExactMatch As Boolean
            Set(ByVal Value As Boolean)
                m_ExactMatch = Value
            End Set
            Get
                Return m_ExactMatch
            End Get
        End Property

        ''' <summary>
        ''' Each string property follows the same pattern: the getter returns the field as is, and
        ''' the setter hands the field, the new value and the property's own name to SetFieldValue.
        ''' A new property should follow that pattern too.
        ''' </summary>
        Public Property State() As String
            Set(ByVal Value As String)
                ' Whatever SetFieldValue stores is what the serialization callbacks later test.
                ' Any blank or whitespace-only value stored here is sent as absent.
                SetFieldValue(m_state, Value, "State")
            End Set

            Get
                ' Between OnSerializingMethod and OnSerializedMethod this can return Nothing
                ' instead of "". Code that reads the property from inside serialization must allow
                ' for that.
                Return m_state
            End Get
        End Property

        Public Property County() As String
            Set(ByVal Value As String)
                SetFieldValue(m_County, Value, "County")
            End Set

            Get
                Return m_County
            End Get
        End Property

        Public Property CityName() As String
            Set(ByVal Value As String)
                SetFieldValue(m_CityName, Value, "CityName")
            End Set

            Get
                Return m_CityName
            End Get
        End Property

        Public Property CityType() As String
            Set(ByVal Value As String)
                SetFieldValue(m_CityType, Value, "CityType")
            End Set

            Get
                Return m_CityType
            End Get
        End Property

        Public Property TaFips() As String
            Set(ByVal Value As String)
                SetFieldValue(m_TaFips, Value, "TaFips")
            End Set

            Get
                Return m_TaFips
            End Get
        End Property

        Public Property FireDistrict() As String
            Set(ByVal Value As String)
                SetFieldValue(m_FireDistrict, Value, "FireDistrict")
            End Set

            Get
                Return m_FireDistrict
            End Get
        End Property

        Public Property SpTaxCode() As String
            Set(ByVal Value As String)
                SetFieldValue(m_SpTaxCode, Value, "SpTaxCode")
            End Set

            Get
                Return m_SpTaxCode
            End Get
        End Property

        Public Property Zip() As Integer
            Set(ByVal Value As Integer)
                ' The Integer passes straight through, so a caller that has the text "02134" must
                ' convert it before setting it. The leading zero is lost at that point.
                SetFieldValue(m_Zip, Value, "Zip")
            End Set

            Get
                Return m_Zip
            End Get
        End Property

        Public Property StreetPrefix() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetPrefix, Value, "StreetPrefix")
            End Set

            Get
                Return m_StreetPrefix
            End Get
        End Property

        Public Property StreetName() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetName, Value, "StreetName")
            End Set

            Get
                Return m_StreetName
            End Get
        End Property

        Public Property StreetSuffix() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetSuffix, Value, "StreetSuffix")
            End Set

            Get
                Return m_StreetSuffix
            End Get
        End Property

        Public Property StreetType() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetType, Value, "StreetType")
            End Set

            Get
                Return m_StreetType
            End Get
        End Property

        ''' <summary>
        ''' No trimming or validation happens here, so surrounding spaces in a value are kept. They
        ''' are also sent, because the serializing callback clears only strings that are entirely
        ''' blank.
        ''' </summary>
        Public Property StreetNumberLowRange() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetNumberLowRange, Value, "StreetNumberLowRange")
            End Set

            Get
                Return m_StreetNumberLowRange
            End Get
        End Property

        Public Property StreetNumberHighRange() As String
            Set(ByVal Value As String)
                SetFieldValue(m_StreetNumberHighRange, Value, "StreetNumberHighRange")
            End Set

            Get
                Return m_StreetNumberHighRange
            End Get
        End Property

        Public Property TaxCodeStreetNumberTypeId() As Integer
            Set(ByVal Value As Integer)
                SetFieldValue(m_TaxCodeStreetNumberTypeId, Value, "TaxCodeStreetNumberTypeId")
            End Set

            Get
                Return m_TaxCodeStreetNumberTypeId
            End Get
        End Property

        Public Property TaxCodeCountyFIPSCode() As Integer
            Set(ByVal Value As Integer)
                SetFieldValue(m_TaxCodeCountyFIPSCode, Value, "TaxCodeCountyFIPSCode")
            End Set

            Get
                Return m_TaxCodeCountyFIPSCode
            End Get
        End Property

        Public Property TaxCodeAddressMatchTypeId() As Integer
            Set(ByVal Value As Integer)
                SetFieldValue(m_TaxCodeAddressMatchTypeId, Value, "TaxCodeAddressMatchTypeId")
            End Set

            Get
                Return m_TaxCodeAddressMatchTypeId
            End Get
        End Property

        Public Property StreetRecordCount() As Integer
            Set(ByVal Value As Integer)
                SetFieldValue(m_StreetRecordCount, Value, "StreetRecordCount")
            End Set

            Get
                Return m_StreetRecordCount
            End Get
        End Property

        Public Property TaxCodeKYTypeId() As Integer
            Set(ByVal Value As Integer)
                SetFieldValue(m_TaxCodeKYTypeId, Value, "TaxCodeKYTypeId")
            End Set

            Get
                Return m_TaxCodeKYTypeId
            End Get
        End Property

        Public Property RevisionDate() As InsDateTime
            Set(ByVal Value As InsDateTime)
                ' RevisionDate goes through SetFieldValue like the other fields. Whatever object
                ' or state is assigned is what the callbacks later test with IsEmpty and
                ' IsNothing.
                SetFieldValue(m_RevisionDate, Value, "RevisionDate")
            End Set

            Get
                Return m_RevisionDate
            End Get
        End Property

        ''' <summary>
        ''' Assigned directly rather than through SetFieldValue, as ExactMatch is.
        ''' </summary>
        Public Property Ranking() As Integer
            Set(ByVal Value As Integer)
                m_Ranking = Value
            End Set

            Get
                Return m_Ranking
            End Get
        End Property

        ''' <summary>
        ''' Runs just before writing. Empty or whitespace strings become Nothing so
        ''' EmitDefaultValue:=False leaves them out of the message, and an empty RevisionDate is
        ''' switched to its Nothing state.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' The test is IsNullOrWhiteSpace, not a trim, so "   " becomes Nothing and is omitted,
            ' while " TX " is not blank and is sent with its spaces. The check is repeated field
            ' by field because each one is a separate private field.
            If String.IsNullOrWhiteSpace(m_state) Then m_state = Nothing
            If String.IsNullOrWhiteSpace(m_County) Then m_County = Nothing
            If String.IsNullOrWhiteSpace(m_CityName) Then m_CityName = Nothing
            If String.IsNullOrWhiteSpace(m_CityType) Then m_CityType = Nothing
            If String.IsNullOrWhiteSpace(m_TaFips) Then m_TaFips = Nothing
            If String.IsNullOrWhiteSpace(m_FireDistrict) Then m_FireDistrict = Nothing
            If String.IsNullOrWhiteSpace(m_SpTaxCode) Then m_SpTaxCode = Nothing
            If String.IsNullOrWhiteSpace(m_StreetPrefix) Then m_StreetPrefix = Nothing
            If String.IsNullOrWhiteSpace(m_StreetName) Then m_StreetName = Nothing
            If String.IsNullOrWhiteSpace(m_StreetSuffix) Then m_StreetSuffix = Nothing
            If String.IsNullOrWhiteSpace(m_StreetType) Then m_StreetType = Nothing
            If String.IsNullOrWhiteSpace(m_StreetNumberLowRange) Then m_StreetNumberLowRange = Nothing
            ' This is the last of the 13 string fields. ExactMatch and the Integer fields need no
            ' line here, because their default values are already dropped by
            ' EmitDefaultValue:=False.
            If String.IsNullOrWhiteSpace(m_StreetNumberHighRange) Then m_StreetNumberHighRange = Nothing
            ' Stays paired with the SetToEmpty calls in the two callbacks below. Without them,
            ' RevisionDate would be left in its Nothing state after serialization.
            If m_RevisionDate.IsEmpty Then m_RevisionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and undoes OnSerializingMethod so the object stays usable. Strings
        ''' that held only whitespace come back as "": a County of " " reads "" afterwards.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Only a Nothing test is needed here, since the serializing callback turned every
            ' blank string into Nothing. A field that was already Nothing before serialization
            ' also ends up as "".
            If m_state Is Nothing Then m_state = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_CityName Is Nothing Then m_CityName = String.Empty
            If m_CityType Is Nothing Then m_CityType = String.Empty
            If m_TaFips Is Nothing Then m_TaFips = String.Empty
            If m_FireDistrict Is Nothing Then m_FireDistrict = String.Empty
            If m_SpTaxCode Is Nothing Then m_SpTaxCode = String.Empty
            If m_StreetPrefix Is Nothing Then m_StreetPrefix = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_StreetSuffix Is Nothing Then m_StreetSuffix = String.Empty
            If m_StreetType Is Nothing Then m_StreetType = String.Empty
            If m_StreetNumberLowRange Is Nothing Then m_StreetNumberLowRange = String.Empty
            ' The 13 lines must list the same fields as OnSerializingMethod. Any field missing
            ' here would keep reading Nothing after the object has been serialized.
            If m_StreetNumberHighRange Is Nothing Then m_StreetNumberHighRange = String.Empty
            ' A RevisionDate that was already in its Nothing state before serialization is also
            ' switched to empty here. Serializing an object therefore never leaves RevisionDate in
            ' the Nothing state.
            If m_RevisionDate.IsNothing Then m_RevisionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' A member missing from the message leaves its field Nothing, since the initializers did
        ''' not run. This restores the empty defaults a new instance has, so after deserialization
        ''' none of these strings is Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' A member that is present in the message keeps its value as sent, including any
            ' spaces. Only members that are absent, and so left Nothing, are filled in here.
            If m_state Is Nothing Then m_state = String.Empty
            If m_County Is Nothing Then m_County = String.Empty
            If m_CityName Is Nothing Then m_CityName = String.Empty
            If m_CityType Is Nothing Then m_CityType = String.Empty
            If m_TaFips Is Nothing Then m_TaFips = String.Empty
            If m_FireDistrict Is Nothing Then m_FireDistrict = String.Empty
            If m_SpTaxCode Is Nothing Then m_SpTaxCode = String.Empty
            If m_StreetPrefix Is Nothing Then m_StreetPrefix = String.Empty
            If m_StreetName Is Nothing Then m_StreetName = String.Empty
            If m_StreetSuffix Is Nothing Then m_StreetSuffix = String.Empty
            If m_StreetType Is Nothing Then m_StreetType = String.Empty
            If m_StreetNumberLowRange Is Nothing Then m_StreetNumberLowRange = String.Empty
            ' This list matches the other two callbacks field for field, so every string property
            ' reads "" rather than Nothing after a round trip that omitted it.
            If m_StreetNumberHighRange Is Nothing Then m_StreetNumberHighRange = String.Empty
            ' This mirrors the last step of OnSerializedMethod. A RevisionDate left in its Nothing
            ' state by the read is put in the empty state that the property's callers see
            ' elsewhere.
            If m_RevisionDate.IsNothing Then m_RevisionDate.SetToEmpty()
        End Sub

    End Class
End Namespace
