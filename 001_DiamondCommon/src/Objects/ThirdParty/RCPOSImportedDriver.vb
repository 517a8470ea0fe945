' Holds one imported driver record, mapped by attributes both to database columns and to
' data-contract members, with the linked score reasons kept as a child collection. Every property
' setter hands the new value to the inherited SetFieldValue instead of writing the field directly.
' The score-reason collection is reachable both through its own property and through a by-name
' Children registry. Three serialization callbacks cooperate around the string fields: blanks
' become Nothing just before writing so they are omitted, then Nothing becomes an empty string
' again after writing and after reading.
Imports System.Text
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes


Namespace Objects.ThirdParty

    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "RCPOSImportedDriver")> _
    <DataTable("Connection_Company", "RCPOSImportedDriver", "rcposimporteddriver_id", New String() {"isotransmission_id", "rcposimporteddriver_id"})> _
    <KnownType(GetType(RCPOSScoreReason))> _
    Partial Public Class RCPOSImportedDriver
        Inherits InsObject
#Region "Property Variables..."

        ''' <summary>
        ''' Has no initializer, unlike the string fields; the property getter creates it on first
        ''' read, so until then it can be Nothing and EmitDefaultValue:=False leaves it out of the
        ''' serialized output.
        ''' </summary>
        <DataField("isotransmission_id")> _
        <DataMember(Name:="ISOTransmissionId", EmitDefaultValue:=False)> _
        Protected m_ISOTransmissionId As IdValue

        <DataField("rcposimporteddriver_id")> _
        <DataMember(Name:="RCPOSImportedDriverId", EmitDefaultValue:=False)> _
        Protected m_RCPOSImportedDriverId As Int32

        ''' <summary>
        ''' Only PolicyIndicator interprets this value; an unset field is 0.
        ''' </summary>
        <DataField("subject_number")> _
        <DataMember(Name:="SubjectNumber", EmitDefaultValue:=False)> _
        Protected m_SubjectNumber As Int16

        <DataField("prefix_name")> _
        <DataMember(name:="PrefixName", EmitDefaultValue:=False)> _
        Protected m_PrefixName As String = String.Empty

        <DataField("first_name")> _
        <DataMember(name:="FirstName", EmitDefaultValue:=False)> _
        Protected m_FirstName As String = String.Empty

        <DataField("middle_name")> _
        <DataMember(name:="MiddleName", EmitDefaultValue:=False)> _
        Protected m_MiddleName As String = String.Empty

        <DataField("last_name")> _
        <DataMember(name:="LastName", EmitDefaultValue:=False)> _
        Protected m_LastName As String = String.Empty

        <DataField("suffix_name")> _
        <DataMember(name:="SuffixName", EmitDefaultValue:=False)> _
        Protected m_SuffixName As String = String.Empty

        <DataField("member_code")> _
        <DataMember(name:="MemberCode", EmitDefaultValue:=False)> _
        Protected m_MemberCode As String = String.Empty

        ''' <summary>
        ''' Kept as text exactly as stored; nothing in this class parses or validates it as a date.
        ''' </summary>
        <DataField("date_of_birth")> _
        <DataMember(name:="DateOfBirth", EmitDefaultValue:=False)> _
        Protected m_DateOfBirth As String = String.Empty

        ''' <summary>
        ''' A Byte holds only 0 to 255, so a caller converting a larger number fails at the
        ''' conversion, before the setter runs.
        ''' </summary>
        <DataField("age")> _
        <DataMember(Name:="Age", EmitDefaultValue:=False)> _
        Private m_Age As Byte

        <DataField("rcposgender_id")> _
        <DataMember(Name:="RCPOSGenderId", EmitDefaultValue:=False)> _
        Private m_RCPOSGenderId As Int32

        <DataField("rcposmaritalstatus_id")> _
        <DataMember(Name:="RCPOSMaritalStatusId", EmitDefaultValue:=False)> _
        Private m_RCPOSMaritalStatusId As Int32

        <DataField("rcposoccupationtype_id")> _
        <DataMember(Name:="RCPOSOccupationTypeId", EmitDefaultValue:=False)> _
        Private m_RCPOSOccupationTypeId As Int32

        <DataField("rcposeducationlevel_id")> _
        <DataMember(Name:="RCPOSEducationLevelId", EmitDefaultValue:=False)> _
        Private m_RCPOSEducationLevelId As Int32

        <DataField("rcposimportedstatustype_id")> _
        <DataMember(Name:="RCPOSImportedStatusTypeId", EmitDefaultValue:=False)> _
        Private m_RCPOSImportedStatusTypeId As Int32

        ''' <summary>
        ''' Text like the date of birth, and also turned into Nothing while serializing when blank.
        ''' </summary>
        <DataField("verification_date")> _
        <DataMember(name:="VerificationDate", EmitDefaultValue:=False)> _
        Protected m_VerificationDate As String = String.Empty

        <DataField("remarks")> _
        <DataMember(name:="Remarks", EmitDefaultValue:=False)> _
        Protected m_Remarks As String = String.Empty

        ''' <summary>
        ''' Starts at a fixed early sentinel date rather than DateTime.MinValue, so
        ''' EmitDefaultValue:=False still writes it; being a DateTime, the serialization callbacks
        ''' never touch it.
        ''' </summary>
        <DataField("pcadded_date")> _
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)> _
        Protected m_PCAddedDate As DateTime = #1/1/1800#

        ''' <summary>
        ''' This and the next two fields are the only ones whose DataField attribute carries the
        ''' extra True argument; each sits beside the matching id field.
        ''' </summary>
        <DataField("maritalstatus_dscr", True)> _
        <DataMember(Name:="MaritalStatusDescription", EmitDefaultValue:=False)> _
        Protected m_MaritalStatusDescription As String = String.Empty

        <DataField("occupationtype_dscr", True)> _
        <DataMember(Name:="OccupationTypeDescription", EmitDefaultValue:=False)> _
        Protected m_OccupationTypeDescription As String = String.Empty

        <DataField("educationlevel_dscr", True)> _
        <DataMember(Name:="EducationLevelDescription", EmitDefaultValue:=False)> _
        Protected m_EducationLevelDescription As String = String.Empty

#End Region

#Region "Properties..."

        Public Property ISOTransmissionId() As IdValue
            Get
                ' Lazily creating the value means callers never get Nothing from the getter, but
                ' the creation happens in the getter itself, so reading the property changes the
                ' object.
                If m_ISOTransmissionId Is Nothing Then m_ISOTransmissionId = New IdValue
                Return m_ISOTransmissionId
            End Get
            Set(value As IdValue)
                ' Every scalar setter passes True as the last SetFieldValue argument; only the
                ' score-reason collection setter passes False.
                SetFieldValue(m_ISOTransmissionId, value, "ISOTransmissionId", True)
            End Set
        End Property
        Public Property RCPOSImportedDriverId() As Int32
            Get
                Return m_RCPOSImportedDriverId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSImportedDriverId, value, "RCPOSImportedDriverId", True)
            End Set
        End Property
        Public Property SubjectNumber() As Int16
            Get
                Return m_SubjectNumber
            End Get
            Set(value As Int16)
                SetFieldValue(m_SubjectNumber, value, "SubjectNumber", True)
            End Set
        End Property
        Public Property PrefixName() As String
            Get
                Return m_PrefixName
            End Get
            Set(value As String)
                SetFieldValue(m_PrefixName, value, "PrefixName", True)
            End Set
        End Property
        Public Property FirstName() As String
            Get
                Return m_FirstName
            End Get
            Set(value As String)
                SetFieldValue(m_FirstName, value, "FirstName", True)
            End Set
        End Property
        Public Property MiddleName() As String
            Get
                Return m_MiddleName
            End Get
            Set(value As String)
                SetFieldValue(m_MiddleName, value, "MiddleName", True)
            End Set
        End Property
        Public Property LastName() As String
            Get
                Return m_LastName
            End Get
            Set(value As String)
                SetFieldValue(m_LastName, value, "LastName", True)
            End Set
        End Property
        Public Property SuffixName() As String
            Get
                Return m_SuffixName
            End Get
            Set(value As String)
                SetFieldValue(m_SuffixName, value, "SuffixName", True)
            End Set
        End Property
        Public Property MemberCode() As String
            Get
                Return m_MemberCode
            End Get
            Set(value As String)
                SetFieldValue(m_MemberCode, value, "MemberCode", True)
            End Set
        End Property
        Public Property DateOfBirth() As String
            Get
                Return m_DateOfBirth
            End Get
            Set(value As String)
                SetFieldValue(m_DateOfBirth, value, "DateOfBirth", True)
            End Set
        End Property
        ''' <summary>
        ''' Exposed as Byte, so arithmetic done by callers on it must widen first to avoid overflow
        ''' above 255.
        ''' </summary>
        Public Property Age() As Byte
            Get
                Return m_Age
            End Get
            Set(value As Byte)
                SetFieldValue(m_Age, value, "Age", True)
            End Set
        End Property
        Public Property RCPOSGenderId() As Int32
            Get
                Return m_RCPOSGenderId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSGenderId, value, "RCPOSGenderId", True)
            End Set
        End Property
        Public Property RCPOSMaritalStatusId() As Int32
            Get
                Return m_RCPOSMaritalStatusId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSMaritalStatusId, value, "RCPOSMaritalStatusId", True)
            End Set
        End Property
        Public Property RCPOSOccupationTypeId() As Int32
            Get
                Return m_RCPOSOccupationTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSOccupationTypeId, value, "RCPOSOccupationTypeId", True)
            End Set
        End Property
        Public Property RCPOSEducationLevelId() As Int32
            Get
                Return m_RCPOSEducationLevelId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSEducationLevelId, value, "RCPOSEducationLevelId", True)
            End Set
        End Property
        Public Property RCPOSImportedStatusTypeId() As Int32
            Get
                Return m_RCPOSImportedStatusTypeId
            End Get
            Set(value As Int32)
                SetFieldValue(m_RCPOSImportedStatusTypeId, value, "RCPOSImportedStatusTypeId", True)
            End Set
        End Property
        Public Property VerificationDate() As String
            Get
                Return m_VerificationDate
            End Get
            Set(value As String)
                SetFieldValue(m_VerificationDate, value, "VerificationDate", True)
            End Set
        End Property
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(value As String)
                SetFieldValue(m_Remarks, value, "Remarks", True)
            End Set
        End Property
        ''' <summary>
        ''' A value the caller never sets keeps the sentinel date, so a check for "not set" must
        ''' compare against that sentinel, not DateTime.MinValue.
        ''' </summary>
        Public Property PCAddedDate() As DateTime
            Get
                Return m_PCAddedDate
            End Get
            Set(value As DateTime)
                SetFieldValue(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property
        Public Property MaritalStatusDescription() As String
            Get
                Return m_MaritalStatusDescription
            End Get
            Set(value As String)
                SetFieldValue(m_MaritalStatusDescription, value, "MaritalStatusDescription", True)
            End Set
        End Property
        Public Property OccupationTypeDescription() As String
            Get
                Return m_OccupationTypeDescription
            End Get
            Set(value As String)
                SetFieldValue(m_OccupationTypeDescription, value, "OccupationTypeDescription", True)
            End Set
        End Property
        Public Property EducationLevelDescription() As String
            Get
                Return m_EducationLevelDescription
            End Get
            Set(value As String)
                SetFieldValue(m_EducationLevelDescription, value, "EducationLevelDescription", True)
            End Set
        End Property

        Public ReadOnly Property PolicyIndicator() As String
            Get
                ' Any subject number below 500 gives "Y", including 0 for an unset field and
                ' negatives; for example, 1 gives "Y", 499 gives "Y" and 500 gives "N".
                If m_SubjectNumber < 500 Then Return "Y"
                Return "N"
            End Get
        End Property

        Public ReadOnly Property NumberOfScoreReasons() As Int32
            Get
                ' Reads the backing field rather than the property, so asking for the count does
                ' not create an empty collection as a side effect.
                Return m_RCPOSScoreReason.SafeCount
            End Get
        End Property

        Public ReadOnly Property DisplayName() As String
            Get
                ' Each non-blank part is appended untrimmed and followed by one space; the last
                ' name is appended every time, and a suffix is joined with a comma. For example,
                ' first "Ann", a middle name of spaces, last "Lee", suffix "Jr" gives "Ann Lee,
                ' Jr".
                Dim sb As StringBuilder = New StringBuilder

                ' A part that is only whitespace is skipped entirely, so it never adds a second
                ' space between the others.
                If PrefixName.SafeValue.Trim <> "" Then
                    sb.Append(PrefixName)
                    sb.Append(" ")
                End If
                If FirstName.SafeValue.Trim <> "" Then
                    sb.Append(FirstName)
                    sb.Append(" ")
                End If
                If MiddleName.SafeValue.Trim <> "" Then
                    sb.Append(MiddleName)
                    sb.Append(" ")
                End If
                ' Appended without a blank check, unlike the other parts.
                sb.Append(LastName)
                If SuffixName.SafeValue.Trim <> "" Then
                    sb.Append(", ")
                    sb.Append(SuffixName)
                End If
                ' Only the ends are trimmed: with first "Ann" and an empty last name and suffix,
                ' the builder holds "Ann " and the result is "Ann". Spaces inside a part are kept.
                Return sb.ToString.Trim
            End Get
        End Property

#End Region

#Region "Link Properties..."

        ''' <summary>
        ''' The class-level KnownType entry lets the data-contract serializer handle the
        ''' RCPOSScoreReason items in this collection; the field starts as Nothing and is then
        ''' omitted from the output.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="RCPOSScoreReason", EmitDefaultValue:=False)>
        Protected m_RCPOSScoreReason As InsCollection(Of RCPOSScoreReason)
        ''' <summary>
        ''' The link table attribute pairs this driver's rcposimporteddriver_id with each
        ''' rcposscorereason_id and names two extra date columns.
        ''' </summary>
        <LinkTable("RCPOSImportedDriverRCPOSScoreReasonLink", New String() {"rcposimporteddriver_id", "rcposscorereason_id"}, New String() {"pcadded_date", "last_modified_date"})> _
        Public Property RCPOSScoreReason() As InsCollection(Of RCPOSScoreReason)
            Get
                ' Same lazy pattern as ISOTransmissionId: reading the property guarantees a
                ' collection, so code that must not create one should use NumberOfScoreReasons or
                ' the field.
                If m_RCPOSScoreReason Is Nothing Then m_RCPOSScoreReason = New InsCollection(Of RCPOSScoreReason)()
                Return m_RCPOSScoreReason
            End Get
            Set(ByVal value As InsCollection(Of RCPOSScoreReason))
                ' Assigning replaces the whole collection reference rather than merging items into
                ' the existing one.
                SetFieldValue(m_RCPOSScoreReason, value, "RCPOSScoreReason", False)
            End Set
        End Property

        ''' <summary>
        ''' Excluded from serialization and built again on first use, since its entries are lambdas
        ''' tied to this type rather than data.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of RCPOSImportedDriver) = Nothing
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance and cached, so the registry is not rebuilt on each call.
                If m_Children Is Nothing Then
                    ' Wraps the base class's registry, so entries registered there stay reachable
                    ' alongside the one added here.
                    m_Children = New Children(Of RCPOSImportedDriver)(MyBase.Children)
                    ' The getter lambda goes through the property, so reading the child by name
                    ' creates an empty collection if none exists. The setter lambda also uses the
                    ' property, so replacement follows the same SetFieldValue path as a direct
                    ' assignment.
                    m_Children.Add("RCPOSScoreReason", Function(x As RCPOSImportedDriver) (x.RCPOSScoreReason), Sub(x As RCPOSImportedDriver, y As InsCollection(Of RCPOSScoreReason)) x.RCPOSScoreReason = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "Constuctors..."

#End Region

#Region "Custom Events..."

#End Region

#Region "Event Handlers..."

#End Region

#Region "Serialization Handlers..."

        ''' <summary>
        ''' Runs just before the object is written. Whitespace-only values, not only empty ones,
        ''' become Nothing so EmitDefaultValue:=False drops them. For example, Remarks of "  " is
        ''' omitted, and it reads back as an empty string, not the original spaces.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Each string field is handled separately; a new string field must be added here and
            ' to both methods below, or it will be written out even when empty.
            If String.IsNullOrWhiteSpace(m_PrefixName) Then m_PrefixName = Nothing
            If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_MiddleName) Then m_MiddleName = Nothing
            If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
            If String.IsNullOrWhiteSpace(m_SuffixName) Then m_SuffixName = Nothing
            If String.IsNullOrWhiteSpace(m_MemberCode) Then m_MemberCode = Nothing
            If String.IsNullOrWhiteSpace(m_DateOfBirth) Then m_DateOfBirth = Nothing
            If String.IsNullOrWhiteSpace(m_VerificationDate) Then m_VerificationDate = Nothing
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_MaritalStatusDescription) Then m_MaritalStatusDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OccupationTypeDescription) Then m_OccupationTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_EducationLevelDescription) Then m_EducationLevelDescription = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts empty strings back into the live object. Without it, the
        ''' getters of a just-serialized object would return Nothing. A whitespace-only value comes
        ''' back as an empty string, not the spaces it held before.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_MemberCode Is Nothing Then m_MemberCode = String.Empty
            If m_DateOfBirth Is Nothing Then m_DateOfBirth = String.Empty
            If m_VerificationDate Is Nothing Then m_VerificationDate = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_MaritalStatusDescription Is Nothing Then m_MaritalStatusDescription = String.Empty
            If m_OccupationTypeDescription Is Nothing Then m_OccupationTypeDescription = String.Empty
            If m_EducationLevelDescription Is Nothing Then m_EducationLevelDescription = String.Empty
        End Sub

        ''' <summary>
        ''' Members omitted from the input are never assigned, and the data-contract serializer does
        ''' not run field initializers when it creates the object, so without these lines those
        ''' strings would stay Nothing. Non-string fields such as PCAddedDate get no such fix-up and
        ''' keep their type default when absent.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_PrefixName Is Nothing Then m_PrefixName = String.Empty
            If m_FirstName Is Nothing Then m_FirstName = String.Empty
            If m_MiddleName Is Nothing Then m_MiddleName = String.Empty
            If m_LastName Is Nothing Then m_LastName = String.Empty
            If m_SuffixName Is Nothing Then m_SuffixName = String.Empty
            If m_MemberCode Is Nothing Then m_MemberCode = String.Empty
            If m_DateOfBirth Is Nothing Then m_DateOfBirth = String.Empty
            If m_VerificationDate Is Nothing Then m_VerificationDate = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_MaritalStatusDescription Is Nothing Then m_MaritalStatusDescription = String.Empty
            If m_OccupationTypeDescription Is Nothing Then m_OccupationTypeDescription = String.Empty
            If m_EducationLevelDescription Is Nothing Then m_EducationLevelDescription = String.Empty
        End Sub

#End Region

    End Class

End Namespace
