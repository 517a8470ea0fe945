Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Request record for one driver-history lookup, loaded from and saved to the
    ''' DHITransmissionRequest table keyed by dhitransmission_id. Every string member holds empty
    ''' text in memory but is sent as absent on the wire when blank. See the Serialize region.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    <DataLoader("Connection_Company", "DHITransmissionRequest")>
    <DataTable("Connection_Company", "DHITransmissionRequest", "", "dhitransmission_id")>
    Public Class DHITransmissionRequest
        Inherits InsObject

#Region "Protected Data"

        ''' <summary>
        ''' This field has no initializer, so it stays Nothing until the getter or setter runs. With
        ''' EmitDefaultValue off, a Nothing id is left out of the payload.
        ''' </summary>
        <DataField("dhitransmission_id")>
        <DataMember(Name:="DHITransmissionId", EmitDefaultValue:=False)>
        Protected m_DHITransmissionId As IdValue

        ''' <summary>
        ''' The DataField name is the column used by the data-layer attributes and the DataMember
        ''' name is the wire name. They are set separately, so renaming the Visual Basic field
        ''' changes neither, and changing one leaves the other as it was.
        ''' </summary>
        <DataField("license_key")>
        <DataMember(Name:="LicenseKey", EmitDefaultValue:=False)>
        Protected m_LicenseKey As String = String.Empty

        ''' <summary>
        ''' Like every string member, this String.Empty initializer runs only when the object is
        ''' constructed normally; a deserialized instance relies on OnDeserializedMethod for the
        ''' same empty default.
        ''' </summary>
        <DataField("query_type")>
        <DataMember(Name:="QueryType", EmitDefaultValue:=False)>
        Protected m_QueryType As String = String.Empty

        <DataField("first_name")>
        <DataMember(Name:="FirstName", EmitDefaultValue:=False)>
        Protected m_FirstName As String = String.Empty

        <DataField("last_name")>
        <DataMember(Name:="LastName", EmitDefaultValue:=False)>
        Protected m_LastName As String = String.Empty

        ''' <summary>
        ''' Nothing in this class ties DLN to DLState or checks its format; any text is stored as
        ''' given until the serialization hooks blank it.
        ''' </summary>
        <DataField("dln")>
        <DataMember(Name:="DLN", EmitDefaultValue:=False)>
        Protected m_DLN As String = String.Empty

        ''' <summary>
        ''' DLState is a string while DLStateId is an integer, and no code here keeps the two in
        ''' step, so setting one leaves the other unchanged.
        ''' </summary>
        <DataField("dl_state")>
        <DataMember(Name:="DLState", EmitDefaultValue:=False)>
        Protected m_DLState As String = String.Empty

        ''' <summary>
        ''' Unlike its neighbours this member has no DataField, so it is carried in the data
        ''' contract only and is not bound to a column by these attributes. Zero is its default and
        ''' is left out of the payload.
        ''' </summary>
        <DataMember(Name:="DLStateId", EmitDefaultValue:=False)>
        Protected m_DLStateId As Integer = 0

        ''' <summary>
        ''' The birth date is kept as three separate strings rather than a Date. Nothing in this
        ''' class checks that they form a real date.
        ''' </summary>
        <DataField("birth_year")>
        <DataMember(Name:="BirthYear", EmitDefaultValue:=False)>
        Protected m_BirthYear As String = String.Empty

        ''' <summary>
        ''' BirthMonth and BirthDay take any text, so "7" and "07" are each stored and sent exactly
        ''' as typed; no padding or range check runs here.
        ''' </summary>
        <DataField("birth_month")>
        <DataMember(Name:="BirthMonth", EmitDefaultValue:=False)>
        Protected m_BirthMonth As String = String.Empty

        <DataField("birth_day")>
        <DataMember(Name:="BirthDay", EmitDefaultValue:=False)>
        Protected m_BirthDay As String = String.Empty

        <DataField("address1")>
        <DataMember(Name:="Address1", EmitDefaultValue:=False)>
        Protected m_Address1 As String = String.Empty

        <DataField("address2")>
        <DataMember(Name:="Address2", EmitDefaultValue:=False)>
        Protected m_Address2 As String = String.Empty

        <DataField("city")>
        <DataMember(Name:="City", EmitDefaultValue:=False)>
        Protected m_City As String = String.Empty

        ''' <summary>
        ''' StateCode, DLState, LicensePlateStateCode and UnderwritingState are four independent
        ''' strings, and the class enforces no relation among them.
        ''' </summary>
        <DataField("state_code")>
        <DataMember(Name:="StateCode", EmitDefaultValue:=False)>
        Protected m_StateCode As String = String.Empty

        ''' <summary>
        ''' Zip is text rather than a number, so leading zeros such as "01234" are kept as typed.
        ''' </summary>
        <DataField("zip")>
        <DataMember(Name:="Zip", EmitDefaultValue:=False)>
        Protected m_Zip As String = String.Empty

        <DataField("license_plate_statecode")>
        <DataMember(Name:="LicensePlateStateCode", EmitDefaultValue:=False)>
        Protected m_LicensePlateStateCode As String = String.Empty

        <DataField("license_plate_number")>
        <DataMember(Name:="LicensePlateNumber", EmitDefaultValue:=False)>
        Protected m_LicensePlateNumber As String = String.Empty

        <DataField("underwriting_state")>
        <DataMember(Name:="UnderwritingState", EmitDefaultValue:=False)>
        Protected m_UnderwritingState As String = String.Empty

        <DataField("search_region")>
        <DataMember(Name:="SearchRegion", EmitDefaultValue:=False)>
        Protected m_SearchRegion As String = String.Empty

        ''' <summary>
        ''' The 1/1/1800 default is not Date's default value, so EmitDefaultValue off does not drop
        ''' it. An unset lookback date is still sent as 1800-01-01, and only Date.MinValue is left
        ''' out. The same holds for LookbackEndDate and PCAddedDate.
        ''' </summary>
        <DataField("lookback_start_date")>
        <DataMember(Name:="LookbackStartDate", EmitDefaultValue:=False)>
        Protected m_LookbackStartDate As Date = #1/1/1800#

        ''' <summary>
        ''' No code here checks that LookbackEndDate falls on or after LookbackStartDate; a new
        ''' object has both at 1/1/1800, a zero-length range.
        ''' </summary>
        <DataField("lookback_end_date")>
        <DataMember(Name:="LookbackEndDate", EmitDefaultValue:=False)>
        Protected m_LookbackEndDate As Date = #1/1/1800#

        ''' <summary>
        ''' Nothing in this class fills PCAddedDate on its own; it changes only through its setter,
        ''' by loading, or by deserializing.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

#End Region

#Region "Public Interface"

        ''' <summary>
        ''' The getter creates an empty IdValue on first read. Callers never get Nothing here, even
        ''' after reading a payload that omitted the id.
        ''' </summary>
        Public Property DHITransmissionId() As IdValue
            Get
                ' Because the getter stores the new IdValue in the field, merely reading the
                ' property makes the field non-Nothing. From then on EmitDefaultValue no longer
                ' drops it, and the empty id is written to the payload.
                If (m_DHITransmissionId Is Nothing) Then m_DHITransmissionId = New IdValue
                Return m_DHITransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Whatever SetFieldValue leaves in the field, a later read through the getter
                ' replaces Nothing with a fresh empty IdValue.
                SetFieldValue(m_DHITransmissionId, value, "DHITransmissionId", True)
            End Set
        End Property

        Public Property LicenseKey() As String
            Get
                ' Between OnSerializingMethod and OnSerializedMethod this returns Nothing for a
                ' blank key, so code that reads the properties during serialization must allow for
                ' Nothing.
                Return m_LicenseKey
            End Get
            Set(ByVal value As String)
                ' No trimming or blank check happens in this setter; blank handling is left to the
                ' serialization hooks below.
                SetFieldValue(m_LicenseKey, value, "LicenseKey", True)
            End Set
        End Property

        Public Property QueryType() As String
            Get
                Return m_QueryType
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_QueryType, value, "QueryType", True)
            End Set
        End Property

        Public Property FirstName() As String
            Get
                Return m_FirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_FirstName, value, "FirstName", True)
            End Set
        End Property

        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LastName, value, "LastName", True)
            End Set
        End Property

        Public Property DLN() As String
            Get
                Return m_DLN
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DLN, value, "DLN", True)
            End Set
        End Property

        Public Property DLState() As String
            Get
                Return m_DLState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DLState, value, "DLState", True)
            End Set
        End Property

        Public Property DLStateId() As Integer
            Get
                ' DLStateId is a value type, so the string hooks below never touch it; a value of
                ' 0 is left out of the payload and still reads as 0 after deserializing.
                Return m_DLStateId
            End Get
            Set(ByVal value As Integer)
                ' The fourth argument True is passed by every setter in this class, including the
                ' integer and date ones.
                SetFieldValue(m_DLStateId, value, "DLStateId", True)
            End Set
        End Property

        Public Property BirthYear() As String
            Get
                Return m_BirthYear
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BirthYear, value, "BirthYear", True)
            End Set
        End Property

        Public Property BirthMonth() As String
            Get
                Return m_BirthMonth
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BirthMonth, value, "BirthMonth", True)
            End Set
        End Property

        Public Property BirthDay() As String
            Get
                Return m_BirthDay
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_BirthDay, value, "BirthDay", True)
            End Set
        End Property

        Public Property Address1() As String
            Get
                Return m_Address1
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Address1, value, "Address1", True)
            End Set
        End Property
        Public Property Address2() As String
            Get
                Return m_Address2
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Address2, value, "Address2", True)
            End Set
        End Property

        Public Property City() As String
            Get
                Return m_City
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property

        Public Property StateCode() As String
            Get
                Return m_StateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StateCode, value, "StateCode", True)
            End Set
        End Property

        Public Property Zip() As String
            Get
                Return m_Zip
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Zip, value, "Zip", True)
            End Set
        End Property

        Public Property LicensePlateStateCode() As String
            Get
                Return m_LicensePlateStateCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LicensePlateStateCode, value, "LicensePlateStateCode", True)
            End Set
        End Property

        Public Property LicensePlateNumber() As String
            Get
                Return m_LicensePlateNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LicensePlateNumber, value, "LicensePlateNumber", True)
            End Set
        End Property

        Public Property UnderwritingState() As String
            Get
                Return m_UnderwritingState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_UnderwritingState, value, "UnderwritingState", True)
            End Set
        End Property

        Public Property SearchRegion() As String
            Get
                Return m_SearchRegion
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SearchRegion, value, "SearchRegion", True)
            End Set
        End Property

        Public Property LookbackStartDate() As Date
            Get
                ' A new object returns 1/1/1800 here, but an object read from a payload that
                ' omitted this date returns Date.MinValue, so a test for an unset date has to
                ' accept both values.
                Return m_LookbackStartDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue(m_LookbackStartDate, Value, "LookbackStartDate", True)
            End Set
        End Property

        Public Property LookbackEndDate() As Date
            Get
                Return m_LookbackEndDate
            End Get
            Set(ByVal Value As Date)
                SetFieldValue(m_LookbackEndDate, Value, "LookbackEndDate", True)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal Value As Date)
                ' Passing Date.MinValue here makes the date absent on the next serialization,
                ' while 1/1/1800 is still written out.
                SetFieldValue(m_PCAddedDate, Value, "PCAddedDate", True)
            End Set
        End Property

#End Region

#Region "Constructors"
#End Region

#Region "Serialize"

        ''' <summary>
        ''' This runs just before the serializer reads the fields. Blank or whitespace-only strings
        ''' become Nothing so that EmitDefaultValue off drops them; for example, a City of "  " is
        ''' not sent at all. Any new string member must be added here, in OnSerializedMethod and in
        ''' OnDeserializedMethod, or it will be sent as empty text or read back as Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' IsNullOrWhiteSpace rather than a plain empty check means tabs and spaces count as
            ' blank: a LicenseKey of " " becomes Nothing and is left out. A value such as " A1 "
            ' is not whitespace-only and is sent unchanged, spaces included.
            If (String.IsNullOrWhiteSpace(m_LicenseKey)) Then
                m_LicenseKey = Nothing
            End If

            ' The hooks change the fields in place, so the object itself holds Nothing in these
            ' fields until OnSerializedMethod runs, and anything reading it during the write sees
            ' Nothing.
            If (String.IsNullOrWhiteSpace(m_QueryType)) Then
                m_QueryType = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_FirstName)) Then
                m_FirstName = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_LastName)) Then
                m_LastName = Nothing
            End If

            ' Each block tests and clears one field on its own, so one blank field does not affect
            ' its neighbours: a blank DLN is dropped while a filled DLState is still sent.
            If (String.IsNullOrWhiteSpace(m_DLN)) Then
                m_DLN = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_DLState)) Then
                m_DLState = Nothing
            End If

            ' The birth parts are handled separately. If only BirthDay is blank, the payload
            ' carries BirthYear and BirthMonth but no BirthDay, so a receiver can get a partial
            ' date.
            If (String.IsNullOrWhiteSpace(m_BirthYear)) Then
                m_BirthYear = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_BirthMonth)) Then
                m_BirthMonth = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_BirthDay)) Then
                m_BirthDay = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_Address1)) Then
                m_Address1 = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_Address2)) Then
                m_Address2 = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_City)) Then
                m_City = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_StateCode)) Then
                m_StateCode = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_Zip)) Then
                m_Zip = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_LicensePlateStateCode)) Then
                m_LicensePlateStateCode = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_LicensePlateNumber)) Then
                m_LicensePlateNumber = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_UnderwritingState)) Then
                m_UnderwritingState = Nothing
            End If

            ' m_SearchRegion is the last of the eighteen string members. The three Date fields and
            ' m_DLStateId are not in this list because they are value types and never Nothing.
            If (String.IsNullOrWhiteSpace(m_SearchRegion)) Then
                m_SearchRegion = Nothing
            End If

        End Sub

        ''' <summary>
        ''' This runs after the payload is written and puts empty text back, so the properties
        ''' return "" rather than Nothing afterwards. It must stay paired with OnSerializingMethod.
        ''' A whitespace-only value does not survive: "  " reads as "" once the object has been
        ''' serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' The test here is Is Nothing rather than IsNullOrWhiteSpace because every blank value
            ' has already been turned into Nothing; non-blank text passes through both hooks
            ' unchanged.
            If (m_LicenseKey Is Nothing) Then
                m_LicenseKey = String.Empty
            End If

            If (m_QueryType Is Nothing) Then
                m_QueryType = String.Empty
            End If

            If (m_FirstName Is Nothing) Then
                m_FirstName = String.Empty
            End If

            If (m_LastName Is Nothing) Then
                m_LastName = String.Empty
            End If

            If (m_DLN Is Nothing) Then
                m_DLN = String.Empty
            End If

            If (m_DLState Is Nothing) Then
                m_DLState = String.Empty
            End If

            If (m_BirthYear Is Nothing) Then
                m_BirthYear = String.Empty
            End If

            If (m_BirthMonth Is Nothing) Then
                m_BirthMonth = String.Empty
            End If

            If (m_BirthDay Is Nothing) Then
                m_BirthDay = String.Empty
            End If

            If (m_Address1 Is Nothing) Then
                m_Address1 = String.Empty
            End If

            If (m_Address2 Is Nothing) Then
                m_Address2 = String.Empty
            End If

            If (m_City Is Nothing) Then
                m_City = String.Empty
            End If

            If (m_StateCode Is Nothing) Then
                m_StateCode = String.Empty
            End If

            If (m_Zip Is Nothing) Then
                m_Zip = String.Empty
            End If

            If (m_LicensePlateStateCode Is Nothing) Then
                m_LicensePlateStateCode = String.Empty
            End If

            If (m_LicensePlateNumber Is Nothing) Then
                m_LicensePlateNumber = String.Empty
            End If

            If (m_UnderwritingState Is Nothing) Then
                m_UnderwritingState = String.Empty
            End If

            ' Each field is restored independently, so the order of these blocks does not matter,
            ' and a new member needs one more block here in any position.
            If (m_SearchRegion Is Nothing) Then
                m_SearchRegion = String.Empty
            End If

        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run field initializers, so any string member absent from
        ''' the payload arrives as Nothing, and this step restores empty text. Absent dates are not
        ''' restored here and read as Date.MinValue, not 1/1/1800.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Only Nothing is replaced on the way in: a payload that carries LicenseKey as "  "
            ' keeps those spaces, because no whitespace test runs during deserialization.
            If (m_LicenseKey Is Nothing) Then
                m_LicenseKey = String.Empty
            End If

            If (m_QueryType Is Nothing) Then
                m_QueryType = String.Empty
            End If

            If (m_FirstName Is Nothing) Then
                m_FirstName = String.Empty
            End If

            If (m_LastName Is Nothing) Then
                m_LastName = String.Empty
            End If

            If (m_DLN Is Nothing) Then
                m_DLN = String.Empty
            End If

            If (m_DLState Is Nothing) Then
                m_DLState = String.Empty
            End If

            If (m_BirthYear Is Nothing) Then
                m_BirthYear = String.Empty
            End If

            If (m_BirthMonth Is Nothing) Then
                m_BirthMonth = String.Empty
            End If

            If (m_BirthDay Is Nothing) Then
                m_BirthDay = String.Empty
            End If

            If (m_Address1 Is Nothing) Then
                m_Address1 = String.Empty
            End If

            If (m_Address2 Is Nothing) Then
                m_Address2 = String.Empty
            End If

            ' This list matches the two serialization hooks member for member; a string left out
            ' of this hook alone would read as Nothing after any payload that omits it.
            If (m_City Is Nothing) Then
                m_City = String.Empty
            End If

            If (m_StateCode Is Nothing) Then
                m_StateCode = String.Empty
            End If

            If (m_Zip Is Nothing) Then
                m_Zip = String.Empty
            End If

            If (m_LicensePlateStateCode Is Nothing) Then
                m_LicensePlateStateCode = String.Empty
            End If

            If (m_LicensePlateNumber Is Nothing) Then
                m_LicensePlateNumber = String.Empty
            End If

            If (m_UnderwritingState Is Nothing) Then
                m_UnderwritingState = String.Empty
            End If

            ' After this last block every string property returns non-Nothing text, while the
            ' dates and DLStateId keep whatever the payload gave or their type defaults.
            If (m_SearchRegion Is Nothing) Then
                m_SearchRegion = String.Empty
            End If

        End Sub

#End Region

    End Class

End Namespace
