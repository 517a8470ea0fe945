' Defines the in-memory shapes used to build an export. The first is a flat trailer record of
' seventeen string fields that is serialized as a data contract. The others form a small tree: an
' export record holds a collection of claim objects, and each claim object holds one slot per
' record kind, a list of patient records and an ICD code holder. The trailer record keeps its
' strings non-null in memory while leaving blank fields out of serialized output, through three
' callbacks that work as a set: blank to Nothing before writing, Nothing back to empty after
' writing, and Nothing to empty after reading. The tree classes only hold references and do not
' fill or order their records themselves.
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class CorvelExportFileTrailerRecord
        Inherits InsObject

        ''' <summary>
        ''' With EmitDefaultValue:=False, a field holding Nothing is left out of the serialized
        ''' record entirely. The serializing callback below relies on this by turning blank values
        ''' into Nothing.
        ''' </summary>
        <DataMember(Name:="Field01", EmitDefaultValue:=False), Attributes.DataField("field01")>
        Private m_Field01 As String

        <DataMember(Name:="Field02", EmitDefaultValue:=False), Attributes.DataField("field02")>
        Private m_Field02 As String

        <DataMember(Name:="Field03", EmitDefaultValue:=False), Attributes.DataField("field03")>
        Private m_Field03 As String

        <DataMember(Name:="Field04", EmitDefaultValue:=False), Attributes.DataField("field04")>
        Private m_Field04 As String

        <DataMember(Name:="Field05", EmitDefaultValue:=False), Attributes.DataField("field05")>
        Private m_Field05 As String

        <DataMember(Name:="Field06", EmitDefaultValue:=False), Attributes.DataField("field06")>
        Private m_Field06 As String

        <DataMember(Name:="Field07", EmitDefaultValue:=False), Attributes.DataField("field07")>
        Private m_Field07 As String

        <DataMember(Name:="Field08", EmitDefaultValue:=False), Attributes.DataField("field08")>
        Private m_Field08 As String

        <DataMember(Name:="Field09", EmitDefaultValue:=False), Attributes.DataField("field09")>
        Private m_Field09 As String

        <DataMember(Name:="Field10", EmitDefaultValue:=False), Attributes.DataField("field10")>
        Private m_Field10 As String

        <DataMember(Name:="Field11", EmitDefaultValue:=False), Attributes.DataField("field11")>
        Private m_Field11 As String

        <DataMember(Name:="Field12", EmitDefaultValue:=False), Attributes.DataField("field12")>
        Private m_Field12 As String

        <DataMember(Name:="Field13", EmitDefaultValue:=False), Attributes.DataField("field13")>
        Private m_Field13 As String

        <DataMember(Name:="Field14", EmitDefaultValue:=False), Attributes.DataField("field14")>
        Private m_Field14 As String

        <DataMember(Name:="Field15", EmitDefaultValue:=False), Attributes.DataField("field15")>
        Private m_Field15 As String

        <DataMember(Name:="Field16", EmitDefaultValue:=False), Attributes.DataField("field16")>
        Private m_Field16 As String

        <DataMember(Name:="Field17", EmitDefaultValue:=False), Attributes.DataField("field17")>
        Private m_Field17 As String

        ''' <summary>
        ''' Every setter goes through the inherited SetFieldValue with the property name and True
        ''' rather than assigning the field directly, so all seventeen fields are handled alike. A
        ''' new field added here should follow the same pattern and also be added to all three
        ''' callbacks.
        ''' </summary>
        Public Property Field01() As String
            Get
                Return m_Field01
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field01, Value, "Field01", True)
            End Set
        End Property

        Public Property Field02() As String
            Get
                Return m_Field02
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field02, Value, "Field02", True)
            End Set
        End Property

        Public Property Field03() As String
            Get
                Return m_Field03
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field03, Value, "Field03", True)
            End Set
        End Property

        Public Property Field04() As String
            Get
                Return m_Field04
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field04, Value, "Field04", True)
            End Set
        End Property

        Public Property Field05() As String
            Get
                Return m_Field05
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field05, Value, "Field05", True)
            End Set
        End Property

        Public Property Field06() As String
            Get
                Return m_Field06
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field06, Value, "Field06", True)
            End Set
        End Property

        Public Property Field07() As String
            Get
                Return m_Field07
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field07, Value, "Field07", True)
            End Set
        End Property

        Public Property Field08() As String
            Get
                Return m_Field08
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field08, Value, "Field08", True)
            End Set
        End Property

        Public Property Field09() As String
            Get
                Return m_Field09
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field09, Value, "Field09", True)
            End Set
        End Property

        Public Property Field10() As String
            Get
                Return m_Field10
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field10, Value, "Field10", True)
            End Set
        End Property

        Public Property Field11() As String
            Get
                Return m_Field11
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field11, Value, "Field11", True)
            End Set
        End Property

        Public Property Field12() As String
            Get
                Return m_Field12
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field12, Value, "Field12", True)
            End Set
        End Property

        Public Property Field13() As String
            Get
                Return m_Field13
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field13, Value, "Field13", True)
            End Set
        End Property

        Public Property Field14() As String
            Get
                Return m_Field14
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field14, Value, "Field14", True)
            End Set
        End Property

        Public Property Field15() As String
            Get
                Return m_Field15
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field15, Value, "Field15", True)
            End Set
        End Property

        Public Property Field16() As String
            Get
                Return m_Field16
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field16, Value, "Field16", True)
            End Set
        End Property

        Public Property Field17() As String
            Get
                Return m_Field17
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_Field17, Value, "Field17", True)
            End Set
        End Property

        ''' <summary>
        ''' Runs just before the object is written and sets any field that is Nothing, empty or only
        ''' whitespace to Nothing so the serializer omits it. Example: m_Field05 = "   " becomes
        ''' Nothing and no Field05 element is written. After OnSerializedMethod it is String.Empty,
        ''' so whitespace-only content does not survive a serialization pass, even in memory.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Field01) Then m_Field01 = Nothing
            If String.IsNullOrWhiteSpace(m_Field02) Then m_Field02 = Nothing
            If String.IsNullOrWhiteSpace(m_Field03) Then m_Field03 = Nothing
            If String.IsNullOrWhiteSpace(m_Field04) Then m_Field04 = Nothing
            If String.IsNullOrWhiteSpace(m_Field05) Then m_Field05 = Nothing
            If String.IsNullOrWhiteSpace(m_Field06) Then m_Field06 = Nothing
            If String.IsNullOrWhiteSpace(m_Field07) Then m_Field07 = Nothing
            If String.IsNullOrWhiteSpace(m_Field08) Then m_Field08 = Nothing
            If String.IsNullOrWhiteSpace(m_Field09) Then m_Field09 = Nothing
            If String.IsNullOrWhiteSpace(m_Field10) Then m_Field10 = Nothing
            If String.IsNullOrWhiteSpace(m_Field11) Then m_Field11 = Nothing
            If String.IsNullOrWhiteSpace(m_Field12) Then m_Field12 = Nothing
            If String.IsNullOrWhiteSpace(m_Field13) Then m_Field13 = Nothing
            If String.IsNullOrWhiteSpace(m_Field14) Then m_Field14 = Nothing
            If String.IsNullOrWhiteSpace(m_Field15) Then m_Field15 = Nothing
            If String.IsNullOrWhiteSpace(m_Field16) Then m_Field16 = Nothing
            If String.IsNullOrWhiteSpace(m_Field17) Then m_Field17 = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing completes and restores the rule that no field is Nothing: fields
        ''' nulled by the callback above come back as String.Empty. Without it, callers reading
        ''' Field01 to Field17 after a save could get Nothing instead of an empty string.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty
            If m_Field15 Is Nothing Then m_Field15 = String.Empty
            If m_Field16 Is Nothing Then m_Field16 = String.Empty
            If m_Field17 Is Nothing Then m_Field17 = String.Empty
        End Sub

        ''' <summary>
        ''' DataContractSerializer does not run constructors, and omitted members are never
        ''' assigned, so any field absent from the input is Nothing at this point. Each is replaced
        ''' with String.Empty to match the state left after writing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_Field01 Is Nothing Then m_Field01 = String.Empty
            If m_Field02 Is Nothing Then m_Field02 = String.Empty
            If m_Field03 Is Nothing Then m_Field03 = String.Empty
            If m_Field04 Is Nothing Then m_Field04 = String.Empty
            If m_Field05 Is Nothing Then m_Field05 = String.Empty
            If m_Field06 Is Nothing Then m_Field06 = String.Empty
            If m_Field07 Is Nothing Then m_Field07 = String.Empty
            If m_Field08 Is Nothing Then m_Field08 = String.Empty
            If m_Field09 Is Nothing Then m_Field09 = String.Empty
            If m_Field10 Is Nothing Then m_Field10 = String.Empty
            If m_Field11 Is Nothing Then m_Field11 = String.Empty
            If m_Field12 Is Nothing Then m_Field12 = String.Empty
            If m_Field13 Is Nothing Then m_Field13 = String.Empty
            If m_Field14 Is Nothing Then m_Field14 = String.Empty
            If m_Field15 Is Nothing Then m_Field15 = String.Empty
            If m_Field16 Is Nothing Then m_Field16 = String.Empty
            If m_Field17 Is Nothing Then m_Field17 = String.Empty
        End Sub

    End Class

    ''' <summary>
    ''' Root of an export. The constructor creates an empty ClaimRecords collection so claims can be
    ''' added at once without a null check, and CompanyId stays 0 until assigned. Unlike the trailer
    ''' record, this class carries no DataContract attribute.
    ''' </summary>
    Public Class CorvelExportRecord
        Inherits InsObject

        Public Sub New()
            ClaimRecords = New InsCollection(Of CorvelClaimObject)()
        End Sub

        Public Property ClaimRecords As InsCollection(Of CorvelClaimObject)
        Public Property CompanyId As Integer
    End Class

    ''' <summary>
    ''' Groups the records for one claim. Only PatientRecords is created by the constructor, so
    ''' several patients can be added straight away. Every single-record property, including both
    ''' diagnosis slots and ICD, stays Nothing until assigned and must be checked before use.
    ''' </summary>
    Public Class CorvelClaimObject
        Inherits InsObject

        Public Sub New()
            PatientRecords = New InsCollection(Of CorvelExportFilePatientRecord)()
        End Sub

        Public Property ClaimRecord As CorvelExportFileClaimRecord
        Public Property EmployerRecord As CorvelExportFileEmployerRecord
        Public Property PolicyRecord As CorvelExportFilePolicyRecord
        Public Property PatientRecords As InsCollection(Of CorvelExportFilePatientRecord)
        Public Property ClaimRecord2 As CorvelExportFileClaimRecord2
        Public Property MSPRecord As CorvelExportFileMSPRecord
        Public Property PatientDiagnosisRecord1 As CorvelExportFilePatientDiagnosisRecord
        Public Property PatientDiagnosisRecord2 As CorvelExportFilePatientDiagnosisRecord

        ''' <summary>
        ''' Holds a claimant's diagnosis codes with an ICD9 flag that defaults to False. ICDCodes is
        ''' not created here, so it must be assigned before GetICDCode is called.
        ''' </summary>
        Public Class ClaimantICD
            Public Property ICD9 As Boolean = False
            Public Property ICDCodes As List(Of String)

            ''' <summary>
            ''' Returns the code at a zero-based position, or String.Empty when the position is at
            ''' or past the end, so a caller can read any number of positions without checking Count
            ''' first. Example: with three codes, index 2 returns the third code and index 5 returns
            ''' an empty string. A negative index is not caught here and reaches the List indexer,
            ''' which throws ArgumentOutOfRangeException.
            ''' </summary>
            Public Function GetICDCode(index As Integer) As String
                If index < ICDCodes.Count Then
                    Return ICDCodes(index)
                Else
                    Return String.Empty
                End If
            End Function
        End Class

        Public Property ICD As ClaimantICD

    End Class

End Namespace
