' Holds one rating version record: the columns that are mapped, such as the start, end and renewal
' dates, the rate object and the XML file name, and their data contract member names. Most setters
' pass the new value through the inherited SetFieldValue family instead of assigning the field
' directly. Three serialization callbacks work as a set around each write and read. Before
' writing, empty strings and empty dates become Nothing, so members marked EmitDefaultValue:=False
' are left out of the output. After writing and after reading, those Nothing values are turned
' back into empty values, so callers of the getters see empty rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy
    ''' <summary>
    ''' The attributes tie the class to the RatingVersion table, with ratingversion_id as its listed
    ''' key column. DataFieldMissing pairs added_date with pcadded_date.
    ''' </summary>
    <DataTable("Connection_Company", "RatingVersion", "", New String() {"ratingversion_id"}), _
     DataFieldMissing("added_date", "pcadded_date"), _
     Serializable(), _
     DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class RatingVersion
        Inherits InsObject
        ''' <summary>
        ''' EmitDefaultValue:=False drops this member from serialized output whenever it is zero,
        ''' and the same holds for the other Int32 and Boolean fields marked this way.
        ''' </summary>
        <DataField("rating_id"), DataMember(Name:="RatingId", EmitDefaultValue:=False)> _
        Protected m_RatingId As Int32
        <DataField("ratingversion_id"), DataMember(Name:="RatingVersionId", EmitDefaultValue:=False)> _
        Private m_RatingVersionId As IdValue
        <DataField("rate_object"), DataMember(Name:="RateObject", EmitDefaultValue:=False)> _
        Protected m_RateObject As String = String.Empty
        ''' <summary>
        ''' Unlike the other DataField attributes, this one passes a second argument of True.
        ''' </summary>
        <DataField("ratingxmlfilename", True), DataMember(Name:="RatingXMLFileName", EmitDefaultValue:=False)> _
        Protected m_RatingXMLFileName As String = String.Empty
        <DataField("end_date"), DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Protected m_EndDate As InsDateTime
        <DataField("ren_eff_date"), DataMember(Name:="RenewalEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_RenewalEffectiveDate As InsDateTime
        <DataField("ren_exp_date"), DataMember(Name:="RenewalExpirationDate", EmitDefaultValue:=False)> _
        Protected m_RenewalExpirationDate As InsDateTime
        <DataField("start_date"), DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Protected m_StartDate As InsDateTime
        <DataField("usebasepremiumannual"), DataMember(Name:="UseBasePremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_UseBasePremiumAnnual As Boolean
        ' Temppoary support of xml deserializer
        <DataField("version_id"), _
        DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Int32
        <DataField("writtenpremium_roundto_id"), DataMember(Name:="WrittenPremiumRoundToId", EmitDefaultValue:=False)> _
        Private m_WrittenPremiumRoundToId As Int32
        ''' <summary>
        ''' Has no initializer, so on a newly built object the getter returns Nothing. It only
        ''' becomes String.Empty after a serialization round or a deserialization.
        ''' </summary>
        <DataField("insight_version"), DataMember(Name:="InsightVersion", EmitDefaultValue:=False)>
        Private m_InsightVersion As String
        ''' <summary>
        ''' Has no EmitDefaultValue:=False, so it is written even when it is zero.
        ''' </summary>
        <DataField("engine_version"), DataMember(Name:="EngineVersion")>
        Private m_EngineVersion As Byte

        Public Property RatingId() As Int32
            Get
                Return m_RatingId
            End Get
            Set(ByVal value As Int32)
                ' Uses SetFieldValue2 with an extra True argument, where the other setters call
                ' SetFieldValue.
                Me.SetFieldValue2(m_RatingId, value, "RatingId", True)
            End Set
        End Property

        Public Property RatingVersionId() As IdValue
            Get
                ' The new IdValue is assigned straight to the field rather than through
                ' SetFieldValue, so the getter never returns Nothing. Reading the property can
                ' therefore change the object's state without going through the setter path.
                If m_RatingVersionId Is Nothing Then m_RatingVersionId = New IdValue
                Return m_RatingVersionId
            End Get
            Set(ByVal value As IdValue)
                Me.SetFieldValue(m_RatingVersionId, value, "RatingVersionId")
            End Set
        End Property

        Public Property RateObject() As String
            Get
                Return m_RateObject
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RateObject, value, "RateObject")
            End Set
        End Property

        Public Property RatingXMLFileName() As String
            Get
                Return m_RatingXMLFileName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(m_RatingXMLFileName, value, "RatingXMLFileName")
            End Set
        End Property

        Public Property EndDate() As InsDateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_EndDate, value, "EndDate")
            End Set
        End Property

        Public Property RenewalEffectiveDate() As InsDateTime
            Get
                Return m_RenewalEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_RenewalEffectiveDate, value, "RenewalEffectiveDate")
            End Set
        End Property

        Public Property RenewalExpirationDate() As InsDateTime
            Get
                Return m_RenewalExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_RenewalExpirationDate, value, "RenewalExpirationDate")
            End Set
        End Property

        Public Property StartDate() As InsDateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(m_StartDate, value, "StartDate")
            End Set
        End Property

        Public Property UseBasePremiumAnnual() As Boolean
            Get
                Return m_UseBasePremiumAnnual
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(m_UseBasePremiumAnnual, value, "UseBasePremiumAnnual")
            End Set
        End Property

        Public Property VersionId() As Int32
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property


        Public Property WrittenPremiumRoundToId() As Int32
            Get
                Return m_WrittenPremiumRoundToId
            End Get
            Set(ByVal value As Int32)
                Me.SetFieldValue(m_WrittenPremiumRoundToId, value, "WrittenPremiumRoundToId")
            End Set
        End Property


        Public Property InsightVersion As String
            Get
                Return m_InsightVersion
            End Get
            Set(value As String)
                Me.SetFieldValue(m_InsightVersion, value, "InsightVersion")
            End Set
        End Property

        Public Property EngineVersion As Byte
            Get
                Return m_EngineVersion
            End Get
            Set(value As Byte)
                ' Assigns directly and skips SetFieldValue, unlike every other setter in the
                ' class.
                m_EngineVersion = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A string that is empty or only whitespace becomes Nothing, which
            ' EmitDefaultValue:=False then omits. For example, a RateObject of "  " is not written
            ' at all and reads back as String.Empty after OnSerializedMethod, not as the original
            ' spaces.
            If String.IsNullOrWhiteSpace(m_RateObject) Then m_RateObject = Nothing
            If String.IsNullOrWhiteSpace(m_RatingXMLFileName) Then m_RatingXMLFileName = Nothing
            ' Dates that report IsEmpty are switched to their Nothing state. These fields are used
            ' without a null check, so they must already hold an InsDateTime.
            If m_EndDate.IsEmpty Then m_EndDate.SetToNothing()
            If m_RenewalEffectiveDate.IsEmpty Then m_RenewalEffectiveDate.SetToNothing()
            If m_RenewalExpirationDate.IsEmpty Then m_RenewalExpirationDate.SetToNothing()
            If m_StartDate.IsEmpty Then m_StartDate.SetToNothing()
            If String.IsNullOrWhiteSpace(m_InsightVersion) Then m_InsightVersion = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and reverses OnSerializingMethod, so the live object goes back to
        ''' empty values. Any field added to the serializing step needs a matching line here and in
        ''' OnDeserializedMethod.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Switch Nothing back to empty values after serialization
            If m_RateObject Is Nothing Then m_RateObject = String.Empty
            If m_RatingXMLFileName Is Nothing Then m_RatingXMLFileName = String.Empty
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            If m_InsightVersion Is Nothing Then m_InsightVersion = String.Empty
        End Sub

        ''' <summary>
        ''' Members left out of the stream arrive as Nothing, because data contract deserialization
        ''' does not run field initializers such as = String.Empty. This step puts back the empty
        ''' values that the getters are expected to return.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Switch Nothing to empty values after deserialization
            If m_RateObject Is Nothing Then m_RateObject = String.Empty
            If m_RatingXMLFileName Is Nothing Then m_RatingXMLFileName = String.Empty
            ' Each date is handled the same way as in OnSerializedMethod, turning Nothing into
            ' empty.
            If m_EndDate.IsNothing Then m_EndDate.SetToEmpty()
            If m_RenewalEffectiveDate.IsNothing Then m_RenewalEffectiveDate.SetToEmpty()
            If m_RenewalExpirationDate.IsNothing Then m_RenewalExpirationDate.SetToEmpty()
            If m_StartDate.IsNothing Then m_StartDate.SetToEmpty()
            ' Here InsightVersion also becomes String.Empty, even though a newly built object
            ' starts with Nothing.
            If m_InsightVersion Is Nothing Then m_InsightVersion = String.Empty
        End Sub

    End Class
End Namespace
