' Represents one coverage line of an agency coverage plan. It holds integer ids for the coverage
' code, status, default limit, data type and other default, plus two strings for the coverage name
' and limit description. Setters pass each change to SetFieldValue with the property name. Both
' strings are kept non-null between calls: the constructor sets them to String.Empty, and the
' serialization hooks set blank ones to Nothing while writing so they are omitted. The
' deserialization hook restores String.Empty when they are missing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.AgencyAdministration

    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyCoveragePlanDetail
        Inherits InsObject


        ''' <summary>
        ''' All five integer fields default to 0, and EmitDefaultValue:=False leaves a 0 out of the
        ''' serialized output, so a coverage with CoverageStatus 0 has no CoverageStatus member on
        ''' the wire.
        ''' </summary>
        <DataField("coveragecode_id")> <DataMember(Name:="CoverageCodeId", EmitDefaultValue:=False)> Protected m_CoverageCodeId As Integer
        Public Property CoverageCodeId() As Integer
            Get
                Return m_CoverageCodeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoverageCodeId, Value, "CoverageCodeId", True)
            End Set
        End Property

        <DataField("coverage_status")> <DataMember(Name:="CoverageStatus", EmitDefaultValue:=False)> Protected m_CoverageStatus As Integer
        Public Property CoverageStatus() As Integer
            Get
                Return m_CoverageStatus
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoverageStatus, Value, "CoverageStatus", True)
            End Set
        End Property

        <DataField("default_coveragelimit_id")> <DataMember(Name:="DefaultCoverageLimitId", EmitDefaultValue:=False)> Protected m_DefaultCoverageLimitId As Integer
        Public Property DefaultCoverageLimitId() As Integer
            Get
                Return m_DefaultCoverageLimitId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_DefaultCoverageLimitId, Value, "DefaultCoverageLimitId", True)
            End Set
        End Property

        <DataField("coverage_name")> <DataMember(Name:="CoverageName", EmitDefaultValue:=False)> Protected m_CoverageName As String
        Public Property CoverageName() As String
            Get
                Return m_CoverageName
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_CoverageName, Value, "CoverageName", True)
            End Set
        End Property

        <DataField("coveragecodedatatype_id")> <DataMember(Name:="CoverageCodeDataTypeId", EmitDefaultValue:=False)> Protected m_CoverageCodeDataTypeId As Integer
        Public Property CoverageCodeDataTypeId() As Integer
            Get
                Return m_CoverageCodeDataTypeId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoverageCodeDataTypeId, Value, "CoverageCodeDataTypeId", True)
            End Set
        End Property

        <DataField("limit_dscr")> <DataMember(Name:="LimitDscr", EmitDefaultValue:=False)> Private m_LimitDscr As String
        Public Property LimitDscr() As String
            Get
                Return m_LimitDscr
            End Get
            Set(ByVal Value As String)
                SetFieldValue(m_LimitDscr, Value, "LimitDscr", True)
            End Set
        End Property

        <DataField("coverageplanotherdefault_id")> <DataMember(Name:="CoveragePlanOtherDefaultId", EmitDefaultValue:=False)> Private m_CoveragePlanOtherDefaultId As Integer
        Public Property CoveragePlanOtherDefaultId() As Integer
            Get
                Return m_CoveragePlanOtherDefaultId
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue(m_CoveragePlanOtherDefaultId, Value, "CoveragePlanOtherDefaultId", True)
            End Set
        End Property

        ''' <summary>
        ''' Both strings must start non-null because the getters return the fields as they are.
        ''' </summary>
        Public Sub New()
            m_CoverageName = String.Empty
            m_LimitDscr = String.Empty
        End Sub
        ''' <summary>
        ''' Convert "" to null, so no value is serialized.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Each string is checked on its own: with CoverageName "Liability" and LimitDscr " ",
            ' only LimitDscr is set to Nothing and dropped from the output, and OnSerializedMethod
            ' later turns it into String.Empty.
            If String.IsNullOrWhiteSpace(m_CoverageName) Then m_CoverageName = Nothing
            If String.IsNullOrWhiteSpace(m_LimitDscr) Then m_LimitDscr = Nothing
        End Sub
        ''' <summary>
        ''' Convert null to "", so no value isn't serialized.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing and restores String.Empty for any string the previous hook set to
            ' Nothing, so callers never see Nothing after serializing, though a whitespace value
            ' is not restored.
            If m_CoverageName Is Nothing Then m_CoverageName = String.Empty
            If m_LimitDscr Is Nothing Then m_LimitDscr = String.Empty
        End Sub
        ''' <summary>
        ''' Convert missing value to "".
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
            ' Deserialization bypasses the constructor, so a string absent from the input would
            ' otherwise stay Nothing.
            If m_CoverageName Is Nothing Then m_CoverageName = String.Empty
            If m_LimitDscr Is Nothing Then m_LimitDscr = String.Empty
        End Sub
    End Class

End Namespace
