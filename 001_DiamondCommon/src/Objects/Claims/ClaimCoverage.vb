Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization


Namespace Objects.Claims

    ''' <summary>
    ''' Stored in table ClaimCoverage on connection_company and keyed by four columns. A coverage
    ''' number identifies a row only together with its claim, exposure and subexposure ids, so all
    ''' four must be set.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimCoverage"),
        Serializable(),
        DataTable("connection_company",
                  "ClaimCoverage",
                  "",
                  New String() {"claimcontrol_id", "claimexposure_id", "claimsubexposure_num", "claimcoverage_num"})>
    Public Class ClaimCoverage
        Inherits InsObject

        '-------- COVERAGE IDENTIFIERS --------

        ''' <summary>Associates this coverage with a particular claim</summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32

        ''' <summary>Associates this coverage with a particular exposure</summary>
        <DataField("claimexposure_id")>
        <DataMember(Name:="ClaimExposureId", EmitDefaultValue:=False)>
        Protected m_ClaimExposureId As Int32

        ''' <summary>Associates this coverage with a particular subexposure</summary>
        <DataField("claimsubexposure_num")>
        <DataMember(Name:="ClaimSubExposureNum", EmitDefaultValue:=False)>
        Protected m_ClaimSubExposureNum As Int32

        ''' <summary>Distinct key for this coverage, unique within the scope of another key</summary>
        <DataField("claimcoverage_num")>
        <DataMember(Name:="ClaimCoverageNum", EmitDefaultValue:=False)>
        Protected m_ClaimCoverageNum As Int32

        '-------- DATES --------

        ''' <summary>Effective date of this coverage</summary>
        <DataField("eff_date")>
        <DataMember(Name:="EffDate", EmitDefaultValue:=False)>
        Protected m_EffDate As InsDateTime

        ''' <summary>Expiration date of this coverage</summary>
        <DataField("exp_date")>
        <DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
        Protected m_ExpDate As InsDateTime

        ' -------- COVERAGE CODE --------

        ''' <summary>Connective key to the Coverage Code table</summary>
        <DataField("coveragecode_id")>
        <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)>
        Protected m_CoverageCodeId As Integer

        '-------- COVERAGE FLAGS --------

        ''' <summary>Is coverage in force for this claim (true = yes, false = no)</summary>
        <DataField("has_coverage")>
        <DataMember(Name:="HasCoverage", EmitDefaultValue:=False)>
        Protected m_HasCoverage As Boolean

        ''' <summary>Is coverage record only?  (true = yes, false = no)</summary>
        <DataField("record_only")>
        <DataMember(Name:="RecordOnly", EmitDefaultValue:=False)>
        Protected m_RecordOnly As Boolean

        '-------- LIMIT DEDUCTIBLE --------

        ''' <summary>Description of coverage limit</summary>
        <DataField("limit_dscr")>
        <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)>
        Protected m_LimitDescription As String

        ''' <summary>Description of coverage dedcutible</summary>
        <DataField("deductible_dscr")>
        <DataMember(Name:="DeductibleDescription", EmitDefaultValue:=False)>
        Protected m_DeductibleDescription As String

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        ''' <summary>Identifies the coverage number of a Diamond policy's coverage</summary>
        <DataField("coverage_num")>
        <DataMember(Name:="CoverageNum", EmitDefaultValue:=False)>
        Protected m_CoverageNum As Int32

        ''' <summary>Identifies any coverage limitation instructions</summary>
        <DataField("coverage_limitations")>
        <DataMember(Name:="CoverageLimitations", EmitDefaultValue:=False)>
        Protected m_CoverageLimitations As String

        ''' <summary>
        ''' EmitDefaultValue is False on every member, so a False flag, a zero id and a zero
        ''' percentage are left out of the message. They are read back as the same default, so the
        ''' receiver cannot tell zero from unset.
        ''' </summary>
        <DataField("include_in_medical")>
        <DataMember(Name:="IncludeInMedical", EmitDefaultValue:=False)>
        Protected m_IncludeInMedical As Boolean

        <DataField("coinsurance_percent")>
        <DataMember(Name:="CoinsurancePercent", EmitDefaultValue:=False)>
        Protected m_CoinsurancePercent As Decimal

#Region "Public Properties"
        ' -------- COVERAGE IDENTIFIERS --------

        ''' <summary>Associates this coverage with a particular claim</summary>
        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                ' Each setter passes its own property name to SetFieldValue; keep that string
                ' equal to the property name when renaming.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        ''' <summary>Associates this coverage with a particular exposure</summary>
        Public Property ClaimExposureId As Int32
            Get
                Return m_ClaimExposureId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimExposureId, value, "ClaimExposureId")
            End Set
        End Property

        ''' <summary>Associates this coverage with a particular subexposure</summary>
        Public Property ClaimSubExposureNum As Int32
            Get
                Return m_ClaimSubExposureNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimSubExposureNum, value, "ClaimSubExposureNum")
            End Set
        End Property

        ''' <summary>Distinct key for this coverage, unique within the scope of another key</summary>
        Public Property ClaimCoverageNum As Int32
            Get
                Return m_ClaimCoverageNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimCoverageNum, value, "ClaimCoverageNum")
            End Set
        End Property

        '-------- DATES --------

        ''' <summary>Effective date of this coverage</summary>
        Public Property EffDate() As InsDateTime
            Get
                Return m_EffDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_EffDate, Value, "EffDate")
            End Set
        End Property

        ''' <summary>Expiration date of this coverage</summary>
        Public Property ExpDate() As InsDateTime
            Get
                Return m_ExpDate
            End Get
            Set(ByVal Value As InsDateTime)
                SetFieldValue(m_ExpDate, Value, "ExpDate")
            End Set
        End Property

        ' -------- COVERAGE CODE --------

        Public Property CoverageCodeId As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoverageCodeId, value, "CoverageCodeId")
            End Set
        End Property

        '-------- COVERAGE FLAGS --------

        Public Property HasCoverage As Boolean
            Get
                Return m_HasCoverage
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasCoverage, value, "HasCoverage")
            End Set
        End Property

        Public Property RecordOnly As Boolean
            Get
                Return m_RecordOnly
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_RecordOnly, value, "RecordOnly")
            End Set
        End Property

        '-------- LIMIT DEDUCTIBLE --------

        ''' <summary>Description of coverage limit</summary>
        Public Property LimitDescription() As String
            Get
                Return m_LimitDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LimitDescription, Value, "LimitDescription")
            End Set
        End Property

        ''' <summary>Description of coverage deductible</summary>
        Public Property DeductibleDescription() As String
            Get
                Return m_DeductibleDescription
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_DeductibleDescription, Value, "DeductibleDescription")
            End Set
        End Property

        Public Property Description() As String
            get
                return m_Description
            end get
            set(value As String)
                SetFieldValue(m_Description, Value, "Description")
            end set
        End Property

        ''' <summary>Diamond policy Coverage Number</summary>
        Public Property CoverageNum() As Int32
            Get
                Return m_CoverageNum
            End Get
            Set(ByVal Value As Int32)
                SetFieldValue(m_CoverageNum, Value, "CoverageNum")
            End Set
        End Property

        ''' <summary>Coverage limitation instructions</summary>
        Public Property CoverageLimitations() As String
            Get
                Return m_CoverageLimitations
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CoverageLimitations, Value, "CoverageLimitations")
            End Set
        End Property

        ''' <summary>Include in medical</summary>
        Public Property IncludeInMedical() As Boolean
            Get
                Return m_IncludeInMedical
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_IncludeInMedical, value, "IncludeInMedical")
            End Set
        End Property

        Public Property CoinsurancePercent() As Decimal
            Get
                Return m_CoinsurancePercent
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CoinsurancePercent, value, "CoinsurancePercent")
            End Set
        End Property

#End Region

#Region "Serialization Events"
        '------------------------------------------------------------
        'OnSerializingMethod() : Event will fire serializing
        'class, empty strings not serialized but are cast to
        'Nothing in the real class attributes.
        '------------------------------------------------------------
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            'Empty strings are not serialized
            If String.IsNullOrWhiteSpace(m_LimitDescription) Then
                ' Whitespace-only text is cleared too, so "   " becomes Nothing here and
                ' String.Empty after OnSerialized; the original spaces are not kept. The field is
                ' assigned directly, so SetFieldValue is not involved.
                m_LimitDescription = Nothing
            End If
            'Empty strings are not serialized
            If String.IsNullOrWhiteSpace(m_DeductibleDescription) Then
                m_DeductibleDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Description) Then
                ' Any string member added to this class needs the same step here, in OnSerialized
                ' and in OnDeserialized. Otherwise it is left Nothing after sending or after
                ' receiving.
                m_Description = Nothing
            End If

            'Empty strings are not serialized
            If String.IsNullOrWhiteSpace(m_CoverageLimitations) Then
                m_CoverageLimitations = Nothing
            End If
            'Empty dates are not serialized
            If m_EffDate.IsEmpty Then
                ' SetToNothing here is paired with SetToEmpty in OnSerialized, so the instance
                ' being sent ends up in the same state it began.
                m_EffDate.SetToNothing()
            End If
            'Empty dates are not serialized
            If m_ExpDate.IsEmpty Then
                m_ExpDate.SetToNothing()
            End If

        End Sub

        '------------------------------------------------------------
        'OnSerializedMethod() : Event fires after serialized done,
        'here we re-enable the original properties of the class
        'that were removed from serialization.  If they were nothing
        'originally, we make them empty.
        '------------------------------------------------------------
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            'Restore nothing strings to empty strings
            If m_LimitDescription Is Nothing Then
                ' Runs after the object has been written and undoes OnSerializing, so the sender
                ' keeps String.Empty rather than Nothing. A value that was already Nothing before
                ' sending also comes back as String.Empty.
                m_LimitDescription = String.Empty
            End If
            'Restore nothing strings to empty strings
            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            'Restore nothing strings to empty strings
            If m_CoverageLimitations Is Nothing Then
                m_CoverageLimitations = String.Empty
            End If
            'Restore nothing dates to empty
            If m_EffDate.IsNothing Then
                m_EffDate.SetToEmpty()
            End If
            'Restore nothing dates to empty
            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If

        End Sub

        '------------------------------------------------------------
        'OnDeserializedMethod() : Event fires after deserialized done,
        'here we re-populate any nulls with empty.
        '------------------------------------------------------------
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            'Restore nothing strings to empty strings
            If m_LimitDescription Is Nothing Then
                ' Omitted members are never assigned during deserialization, and the serializer
                ' runs no constructors or field initializers. Without this step they would stay
                ' Nothing.
                m_LimitDescription = String.Empty
            End If
            'Restore nothing strings to empty strings
            If m_DeductibleDescription Is Nothing Then
                m_DeductibleDescription = String.Empty
            End If

            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If

            'Restore nothing strings to empty strings
            If m_CoverageLimitations Is Nothing Then
                m_CoverageLimitations = String.Empty
            End If
            'Restore nothing dates to empty
            If m_EffDate.IsNothing Then
                ' Dates missing from the message arrive in the nothing state and are turned to
                ' empty, matching what the sender held before OnSerializing.
                m_EffDate.SetToEmpty()
            End If
            'Restore nothing dates to empty
            If m_ExpDate.IsNothing Then
                m_ExpDate.SetToEmpty()
            End If
        End Sub
#End Region

    End Class
End Namespace
