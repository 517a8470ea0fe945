' Represents an imported experience modification file and the fixed-width rating lines parsed from
' it, both as persisted table objects. A file object built from a path asks the platform file
' manager for the full path, last-write text and size. IsValidFileFormat accepts a file only when
' its first line starts with "00". ExperienceModificationFileRecord.TryParse cuts one raw line
' into columns, converts the dates with ParseDate, and returns a record only when IsValid passes.
' Records holds such records and is registered as a child collection through the Children
' override, and both classes swap blank strings for Nothing around serialization.
#Region " Imports "

Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Enums.ExperienceModifications

#End Region ' Imports

Namespace Objects.ExperienceModifications

    ''' <summary>
    ''' Maps to the ExperienceModificationFile table with experiencemodificationfile_id as its key
    ''' column; the KnownType attribute lets the data contract serializer handle the record type
    ''' held in Records.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("connection_company", "ExperienceModificationFile")>
    <DataTable("connection_company", "ExperienceModificationFile", "experiencemodificationfile_id", New String() {"experiencemodificationfile_id"})>
    <KnownType(GetType(ExperienceModificationFileRecord))>
    Public Class ExperienceModificationFile
        Inherits InsTableObject

        Public Sub New()
            MyBase.New()

        End Sub

        ''' <summary>
        ''' Fills the object only when the file exists; for a missing path every field keeps its
        ''' default, so FileName stays Nothing and Size stays 0. FileName goes through the property
        ''' setter and its SetFieldValue call, while the last-write text and the size are written
        ''' straight to their fields because those properties are read-only.
        ''' </summary>
        Public Sub New(ByVal fileName As String)
            Dim fileManager As Interfaces.IFileManager = InsObjectBase.CreateFileManager
            If fileManager.FileExists(fileName) Then
                Dim info As FileInfo = fileManager.GetFileInfo(fileName)
                Me.FileName = info.FullPath
                m_LastWriteTime = info.LastWriteTime.ToString
                m_Size = info.Length
            End If
        End Sub

        ''' <summary>
        ''' Derived from FileName on each read and never stored, e.g. "C:\in" for "C:\in\mods.txt";
        ''' the literal "Unknown" is returned when no name is set.
        ''' </summary>
        Public ReadOnly Property Directory As String
            Get
                If (Not String.IsNullOrEmpty(Me.FileName)) Then
                    Return System.IO.Path.GetDirectoryName(Me.FileName)
                Else
                    Return "Unknown"
                End If
            End Get
        End Property

#Region " Fields "

        <DataField("experiencemodificationfile_id")>
        <DataMember(Name:="ExperienceModificationFileId", EmitDefaultValue:=False)>
        Protected m_ExperienceModificationFileId As IdValue

        <DataField("file_name")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String

        <DataField("experiencemodificationimportstatus_id")>
        <DataMember(Name:="ImportStatus", EmitDefaultValue:=False)>
        Protected m_ImportStatus As ExperienceModificationImportStatus

        ''' <summary>
        ''' Has a data member but no DataField, so it travels with the serialized object without a
        ''' column mapping; only the path constructor sets it.
        ''' </summary>
        <DataMember(Name:="LastWriteTime", EmitDefaultValue:=False)>
        Protected m_LastWriteTime As String

        ''' <summary>
        ''' Byte length reported by the file manager; like LastWriteTime it has no DataField and is
        ''' set only by the path constructor, staying 0 otherwise.
        ''' </summary>
        <DataMember(Name:="Size", EmitDefaultValue:=False)>
        Protected m_Size As Long

#End Region ' Fields

#Region " Public Properties "

        ''' <summary>
        ''' Creates an empty IdValue on first read, so the getter never returns Nothing even before
        ''' an id is assigned.
        ''' </summary>
        Public Property ExperienceModificationFileId As IdValue
            Get
                If (m_ExperienceModificationFileId Is Nothing) Then
                    m_ExperienceModificationFileId = New IdValue
                End If
                Return m_ExperienceModificationFileId
            End Get
            Set(ByVal Value As IdValue)
                Me.SetFieldValue(Of IdValue)(m_ExperienceModificationFileId, Value, "ExperienceModificationFileId", True)
            End Set
        End Property

        Public Property FileName As String
            Get
                Return m_FileName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_FileName, Value, "FileName", True)
            End Set
        End Property

        Public Property ImportStatus As ExperienceModificationImportStatus
            Get
                Return m_ImportStatus
            End Get
            Set(ByVal Value As ExperienceModificationImportStatus)
                Me.SetFieldValue(Of ExperienceModificationImportStatus)(m_ImportStatus, Value, "ImportStatus", True)
            End Set
        End Property

        Public ReadOnly Property LastWriteTime As String
            Get
                Return m_LastWriteTime
            End Get
        End Property

        ''' <summary>
        ''' Returns only the last path segment, e.g. "mods.txt" for "C:\in\mods.txt", and an empty
        ''' string rather than Nothing when FileName is blank.
        ''' </summary>
        Public ReadOnly Property Name As String
            Get
                Dim ret As String = String.Empty
                If (Not String.IsNullOrEmpty(Me.FileName)) Then
                    ret = System.IO.Path.GetFileName(Me.FileName)
                End If
                Return ret
            End Get
        End Property
        ''' <summary>
        ''' Created lazily by the Records getter; with EmitDefaultValue off, a collection that was
        ''' never touched stays Nothing and is left out of the serialized form.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Records", EmitDefaultValue:=False)>
        Protected m_Records As InsCollection(Of ExperienceModificationFileRecord)

        ''' <summary>
        ''' Shadows hides any base member of the same name for callers typed as this class. The
        ''' setter passes False as the last SetFieldValue argument, where the scalar properties pass
        ''' True.
        ''' </summary>
        Public Shadows Property Records As InsCollection(Of ExperienceModificationFileRecord)
            Get
                If (m_Records Is Nothing) Then
                    m_Records = New InsCollection(Of ExperienceModificationFileRecord)
                End If
                Return m_Records
            End Get
            Set(ByVal Value As InsCollection(Of ExperienceModificationFileRecord))
                Me.SetFieldValue(Of InsCollection(Of ExperienceModificationFileRecord))(m_Records, Value, "Records", False)
            End Set
        End Property

        Public ReadOnly Property Size As Long
            Get
                Return m_Size
            End Get
        End Property

#End Region ' Public Properties

#Region " Public Methods "

        ''' <summary>
        ''' Returns False when the file does not exist; otherwise it opens the file through the file
        ''' manager, defers to the StreamReader overload and closes the reader when done.
        ''' </summary>
        <Obsolete("Use the 'IsValidFileFormat' that accepts a stream reader as an argument directly")>
        Public Shared Function IsValidFileFormat(fileName As String) As Boolean
            Dim ret As Boolean = False
            Dim fm As Interfaces.IFileManager = InsObjectBase.CreateFileManager
            If fm.FileExists(fileName) Then
                Using reader As System.IO.StreamReader = fm.StreamReader(fileName)
                    ret = IsValidFileFormat(reader)
                End Using
            End If
            Return ret
        End Function

        ''' <summary>
        ''' Wrapping the stream in a StreamReader inside Using closes the caller's MemoryStream once
        ''' the check finishes, so it cannot be read again afterward; reading starts from the
        ''' stream's current position.
        ''' </summary>
        Public Shared Function IsValidFileFormat(ByVal data As System.IO.MemoryStream) As Boolean
            Dim ret As Boolean = False
            Using reader As New System.IO.StreamReader(data)
                ret = ExperienceModificationFile.IsValidFileFormat(reader)
            End Using
            Return ret
        End Function

        ''' <summary>
        ''' Consumes exactly one line and leaves the reader after it, so a caller parsing records
        ''' from the same reader starts at the second line. An empty stream or a blank first line
        ''' gives False; the prefix test is ordinal and runs on the untrimmed line, so "00..."
        ''' passes while " 00..." fails.
        ''' </summary>
        Public Shared Function IsValidFileFormat(ByVal stream As System.IO.StreamReader) As Boolean
            Dim ret As Boolean = False
            Dim line As String = stream.ReadLine
            If Not line Is Nothing AndAlso line.Trim.Length > 0 Then
                If line.StartsWith("00", System.StringComparison.Ordinal) Then
                    ret = True
                End If
            End If
            Return ret
        End Function

#End Region ' Public Methods

#Region " Base InsTableObject Overrides "

        ''' <summary>
        ''' Excluded from binary serialization, so a deserialized object has no cached child list
        ''' and the getter below rebuilds it on first use.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of ExperienceModificationFile)

        ''' <summary>
        ''' Builds the child list once per instance, layered over the base class's children, and
        ''' adds a "Records" entry whose lambdas go through the Records property, so reading that
        ''' child also creates the collection.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Objects.Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of ExperienceModificationFile)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of ExperienceModificationFileRecord))( _
                        "Records", _
                        Function(x) x.Records, _
                        Sub(x, y) x.Records = y)
                End If
                Return m_Children
            End Get
        End Property

#End Region ' Base InsTableObject Overrides

#Region " Serialization Callbacks "

        ''' <summary>
        ''' Blank or whitespace-only strings become Nothing just before writing, so
        ''' EmitDefaultValue:=False leaves them out of the payload.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_FileName)) Then
                m_FileName = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_LastWriteTime)) Then
                m_LastWriteTime = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Runs after writing and turns the Nothing values back into empty strings, so a name of "
        ''' " comes out of a serialization pass as "" rather than its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_FileName Is Nothing) Then
                m_FileName = String.Empty
            End If
            If (m_LastWriteTime Is Nothing) Then
                m_LastWriteTime = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' Members missing from the payload arrive as Nothing; setting them to empty strings keeps
        ''' these fields non-Nothing after a round trip.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_FileName Is Nothing) Then
                m_FileName = String.Empty
            End If
            If (m_LastWriteTime Is Nothing) Then
                m_LastWriteTime = String.Empty
            End If
        End Sub

#End Region ' Serialization Callbacks

    End Class

    ''' <summary>
    ''' Maps to the ExperienceModificationFileRecord table, with experiencemodificationfile_id and
    ''' current_policy together listed as the key columns, so the records of one file are keyed by
    ''' policy number.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("connection_company", "ExperienceModificationFileRecord")>
    <DataTable("connection_company", "ExperienceModificationFileRecord", "", New String() {"experiencemodificationfile_id", "current_policy"})>
    Public Class ExperienceModificationFileRecord
        Inherits InsTableObject

        Public Sub New()
            MyBase.New()

        End Sub 

#Region " Fields "

        ''' <summary>
        ''' A plain Integer here, while the file class holds its id as an IdValue.
        ''' </summary>
        <DataField("experiencemodificationfile_id")>
        <DataMember(Name:="ExperienceModificationFileId", EmitDefaultValue:=False)>
        Protected m_ExperienceModificationFileId As Integer

        <DataField("current_policy")>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Protected m_PolicyNumber As String

        <DataField("risk_identification_number")>
        <DataMember(Name:="RiskIdentificationNumber", EmitDefaultValue:=False)>
        Protected m_RiskIdentificationNumber As String

        <DataField("rating_effective_date")>
        <DataMember(Name:="RatingEffectiveDate", EmitDefaultValue:=False)>
        Protected m_RatingEffectiveDate As InsDateTime

        <DataField("rating_issue_date")>
        <DataMember(Name:="RatingIssueDate", EmitDefaultValue:=False)>
        Protected m_RatingIssueDate As InsDateTime

        <DataField("factor")>
        <DataMember(Name:="Factor", EmitDefaultValue:=False)>
        Protected m_Factor As Decimal

        <DataField("status_indicator")>
        <DataMember(Name:="StatusIndicator", EmitDefaultValue:=False)>
        Protected m_StatusIndicator As String

        <DataField("experiencemodificationimportstatus_id")>
        <DataMember(Name:="ImportStatus", EmitDefaultValue:=False)>
        Protected m_ImportStatus As ExperienceModificationImportStatus

        <DataField("policy_effective_date")>
        <DataMember(Name:="PolicyEffectiveDate", EmitDefaultValue:=False)>
        Protected m_PolicyEffectiveDate As InsDateTime

        <DataField("policy_expiration_date")>
        <DataMember(Name:="PolicyExpirationDate", EmitDefaultValue:=False)>
        Protected m_PolicyExpirationDate As InsDateTime

        ''' <summary>
        ''' Private and without a DataField, unlike the parsed fields above; TryParse sets neither
        ''' this nor PolicyImageNumber, so both stay 0 until assigned.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer

        <DataMember(Name:="PolicyImageNumber", EmitDefaultValue:=False)>
        Private m_PolicyImageNumber As Integer

#End Region ' Fields

#Region " Public Properties "

        Public Property ExperienceModificationFileId As Integer
            Get
                Return m_ExperienceModificationFileId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ExperienceModificationFileId, Value, "ExperienceModificationFileId", True)
            End Set
        End Property

        Public Property PolicyNumber As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property RiskIdentificationNumber As String
            Get
                Return m_RiskIdentificationNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_RiskIdentificationNumber, Value, "RiskIdentificationNumber", True)
            End Set
        End Property

        Public Property RatingEffectiveDate As InsDateTime
            Get
                Return m_RatingEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_RatingEffectiveDate, Value, "RatingEffectiveDate", True)
            End Set
        End Property

        Public Property RatingIssueDate As InsDateTime
            Get
                Return m_RatingIssueDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_RatingIssueDate, Value, "RatingIssueDate", True)
            End Set
        End Property

        Public Property Factor As Decimal
            Get
                Return m_Factor
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_Factor, Value, "Factor", True)
            End Set
        End Property

        Public Property StatusIndicator As String
            Get
                Return m_StatusIndicator
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_StatusIndicator, Value, "StatusIndicator", True)
            End Set
        End Property

        Public Property ImportStatus As ExperienceModificationImportStatus
            Get
                Return m_ImportStatus
            End Get
            Set(ByVal Value As ExperienceModificationImportStatus)
                Me.SetFieldValue(Of ExperienceModificationImportStatus)(m_ImportStatus, Value, "ImportStatus", True)
            End Set
        End Property

        Public Property PolicyEffectiveDate As InsDateTime
            Get
                Return m_PolicyEffectiveDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyEffectiveDate, Value, "PolicyEffectiveDate", True)
            End Set
        End Property

        Public Property PolicyExpirationDate As InsDateTime
            Get
                Return m_PolicyExpirationDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_PolicyExpirationDate, Value, "PolicyExpirationDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets a flag indicating if the data within the record is valid
        ''' </summary>
        Public ReadOnly Property IsValid As Boolean
            Get
                ' Checks run in a fixed order and the first failure returns False. Every text
                ' field must be non-blank and every date must pass InsDateTime.IsValid, so a
                ' single bad date anywhere in the line rejects the whole record.
                If (String.IsNullOrEmpty(Me.RiskIdentificationNumber) OrElse Me.RiskIdentificationNumber.Trim.Length = 0) Then
                    Return False
                End If
                If (Not InsDateTime.IsValid(Me.RatingEffectiveDate)) Then
                    Return False
                End If
                If (String.IsNullOrEmpty(Me.PolicyNumber) OrElse Me.PolicyNumber.Trim.Length = 0) Then
                    Return False
                End If
                If (Not InsDateTime.IsValid(Me.RatingIssueDate)) Then
                    Return False
                End If
                ' A zero factor counts as invalid, which also rejects lines whose factor columns
                ' TryParse could not read and replaced with Decimal.Zero.
                If (Convert.ToDouble(Me.Factor) = 0) Then
                    Return False
                End If
                ' Rejects only a status that is exactly the null character; a space passes,
                ' because TryParse stores its one character unchanged.
                If (Me.StatusIndicator = Microsoft.VisualBasic.ControlChars.NullChar) Then
                    Return False
                End If
                If (Not InsDateTime.IsValid(Me.PolicyEffectiveDate)) Then
                    Return False
                End If
                If (Not InsDateTime.IsValid(Me.PolicyExpirationDate)) Then
                    Return False
                End If
                Return True
            End Get
        End Property

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyId, Value, "PolicyId", True)
            End Set
        End Property

        Public Property PolicyImageNumber As Integer
            Get
                Return m_PolicyImageNumber
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyImageNumber, Value, "PolicyImageNumber", True)
            End Set
        End Property

#End Region ' Public Properties

#Region " Public Methods "

        ''' <summary>
        ''' Looks only at the first two characters. When they are not "01", or the input is blank,
        ''' the function reaches its end and returns the Boolean default, False. A one-character
        ''' input makes Substring throw, which TryParse catches.
        ''' </summary>
        Public Shared Function IsRatingInformationRecord(ByVal rawData As String) As Boolean
            If (Not String.IsNullOrEmpty(rawData) AndAlso rawData.Trim.Length > 0) Then
                If (rawData.Substring(0, 2) = "01") Then
                    Return True
                End If
            End If
        End Function

        ''' <summary>
        ''' Returns Nothing when the line is not a "01" line, fails IsValid, or throws while being
        ''' cut. Offsets are zero-based and the last slice ends at character 278, so any line
        ''' shorter than 279 characters throws in Substring and ends as Nothing through the Catch.
        ''' </summary>
        Public Shared Function TryParse(ByVal rawData As String) As ExperienceModificationFileRecord
            Dim ret As ExperienceModificationFileRecord = Nothing
            Try
                If (IsRatingInformationRecord(rawData)) Then
                    ret = New ExperienceModificationFileRecord
                    With ret
                        ' Takes the 9 characters after the two-character prefix without trimming,
                        ' so any padding spaces stay in the stored value.
                        .RiskIdentificationNumber = rawData.Substring(2, 9)
                        ' Characters 11 to 18 hold year, month and day digits; a blank or
                        ' non-numeric slice becomes the Date default through ParseDate.
                        .RatingEffectiveDate = New InsDateTime(ParseDate(rawData.Substring(11, 8)))
                        ' 17 characters starting at 26, kept untrimmed like the risk number.
                        .PolicyNumber = rawData.Substring(26, 17)
                        .RatingIssueDate = New InsDateTime(ParseDate(rawData.Substring(52, 8)))
                        ' The factor has an implied decimal point: two digits at 150 and three at
                        ' 152 are joined with "." and parsed with the invariant culture, so "01"
                        ' and "234" give 1.234 on any locale. Characters 155 to 157 are not read.
                        If (Not Decimal.TryParse(rawData.Substring(150, 2) & "." & rawData.Substring(152, 3), System.Globalization.NumberStyles.Number, System.Globalization.CultureInfo.InvariantCulture, .Factor)) Then
                            .Factor = Decimal.Zero
                        End If
                        ' The single character at 158 becomes the status, stored without trimming.
                        .StatusIndicator = rawData.Substring(158, 1)
                        ' The two policy dates sit back to back at 263 and 271, eight characters
                        ' each.
                        .PolicyEffectiveDate = New InsDateTime(ParseDate(rawData.Substring(263, 8)))
                        .PolicyExpirationDate = New InsDateTime(ParseDate(rawData.Substring(271, 8)))
                    End With
                    ' A line that was cut completely but fails a field check yields Nothing, the
                    ' same result as a line that could not be cut at all.
                    If (Not ret.IsValid) Then
                        ret = Nothing
                    End If
                End If
            Catch ex As Exception
                ' Both the exception and the raw line are traced; the caller sees only the Nothing
                ' result.
                Diagnostics.DebugUtils.TraceException(ex, "An exception occured while attempting to parse the NCCI Experience Modification File Record", True)
                Diagnostics.DebugUtils.Trace(rawData)
                ret = Nothing
            End Try
            Return ret
        End Function

#End Region ' Public Methods

#Region " Protected Methods "

        ''' <summary>
        ''' Reads an eight-character year-month-day string, year from characters 0 to 3, month from
        ''' 4 to 5, day from 6 to 7. A part that is not an integer becomes 0, and any part at or
        ''' below zero returns the Date default. Out-of-range parts such as month 13 make the Date
        ''' constructor throw, and a value shorter than eight characters throws in Substring; inside
        ''' TryParse both reach its Catch.
        ''' </summary>
        Protected Shared Function ParseDate(ByVal value As String) As Date
            If (Not String.IsNullOrEmpty(value) AndAlso value.Trim.Length > 0) Then
                Dim year As Integer
                If (Not Integer.TryParse(value.Substring(0, 4), year)) Then
                    year = 0 '' this will be handled below
                End If
                Dim month As Integer
                If (Not Integer.TryParse(value.Substring(4, 2), month)) Then
                    month = 0 '' this will be handled below
                End If
                Dim day As Integer
                If (Not Integer.TryParse(value.Substring(6, 2), day)) Then
                    day = 0 '' this will be handled below
                End If
                If (year > 0 AndAlso month > 0 AndAlso day > 0) Then
                    Return New Date(year, month, day)
                End If
            End If
            ' Blank input and every part that failed to parse end here with the Date default.
            Return New Date
        End Function

#End Region ' Protected Methods

#Region " Serialization Callbacks "

        ''' <summary>
        ''' The same blank-to-Nothing step as the file class, extended to the four InsDateTime
        ''' fields through their IsEmpty and SetToNothing calls.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then
                m_PolicyNumber = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_RiskIdentificationNumber)) Then
                m_RiskIdentificationNumber = Nothing
            End If
            If (String.IsNullOrWhiteSpace(m_StatusIndicator)) Then
                m_StatusIndicator = Nothing
            End If
            If (m_RatingEffectiveDate.IsEmpty()) Then
                m_RatingEffectiveDate.SetToNothing()
            End If
            If (m_RatingIssueDate.IsEmpty()) Then
                m_RatingIssueDate.SetToNothing()
            End If
            If (m_PolicyEffectiveDate.IsEmpty()) Then
                m_PolicyEffectiveDate.SetToNothing()
            End If
            If (m_PolicyExpirationDate.IsEmpty()) Then
                m_PolicyExpirationDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Reverses the pre-write step once writing is done, so whitespace-only text comes back as
        ''' an empty string and the dates are restored through SetToEmpty.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If (m_PolicyNumber Is Nothing) Then
                m_PolicyNumber = String.Empty
            End If
            If (m_RiskIdentificationNumber Is Nothing) Then
                m_RiskIdentificationNumber = String.Empty
            End If
            If (m_StatusIndicator Is Nothing) Then
                m_StatusIndicator = String.Empty
            End If
            If (m_RatingEffectiveDate.IsNothing()) Then
                m_RatingEffectiveDate.SetToEmpty()
            End If
            If (m_RatingIssueDate.IsNothing()) Then
                m_RatingIssueDate.SetToEmpty()
            End If
            If (m_PolicyEffectiveDate.IsNothing()) Then
                m_PolicyEffectiveDate.SetToEmpty()
            End If
            If (m_PolicyExpirationDate.IsNothing()) Then
                m_PolicyExpirationDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Applies the same normalization to fields missing from the payload, so the strings read
        ''' back as empty rather than Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If (m_PolicyNumber Is Nothing) Then
                m_PolicyNumber = String.Empty
            End If
            If (m_RiskIdentificationNumber Is Nothing) Then
                m_RiskIdentificationNumber = String.Empty
            End If
            If (m_StatusIndicator Is Nothing) Then
                m_StatusIndicator = String.Empty
            End If
            If (m_RatingEffectiveDate.IsNothing()) Then
                m_RatingEffectiveDate.SetToEmpty()
            End If
            If (m_RatingIssueDate.IsNothing()) Then
                m_RatingIssueDate.SetToEmpty()
            End If
            If (m_PolicyEffectiveDate.IsNothing()) Then
                m_PolicyEffectiveDate.SetToEmpty()
            End If
            If (m_PolicyExpirationDate.IsNothing()) Then
                m_PolicyExpirationDate.SetToEmpty()
            End If
        End Sub

#End Region ' Serialization Callbacks

    End Class

End Namespace
