' Represents one included-limit row that ties a coverage code version to a program type. It
' carries ids for the included limit, exposure, grouping, form type and a related coverage code,
' plus a manual limit value and a decimal percentage. It derives from GenericVersionObject: the
' row constructors pass their row to the base class, and the override below copies nine columns
' into the properties. Every field is a DataMember, so all nine are serialized with the object.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProgramTypeCoverageCodeVersionIncludedLimit : Inherits GenericVersionObject
    ''' <summary>
    ''' All fields stay at their defaults (0 or 0D) when the parameterless constructor is used.
    ''' </summary>
    <DataMember(Name:="CoverageCodeVersionId")> Private m_CoverageCodeVersionId As Integer
    <DataMember(Name:="CoverageLimitIncludedId")> Private m_CoverageLimitIncludedId As Integer
    <DataMember(Name:="CoverageExposureId")> Private m_CoverageExposureId As Integer
    <DataMember(Name:="CoverageCodeVersionGroupingId")> Private m_CoverageCodeVersionGroupingId As Integer
    <DataMember(Name:="ProgramTypeId")> Private m_ProgramTypeId As Integer
    <DataMember(Name:="ManualLimitIncluded")> Private m_ManualLimitIncluded As Integer
    <DataMember(Name:="CoverageCodeIdPercentage")> Private m_CoverageCodeIdPercentage As Decimal
    <DataMember(Name:="RelatedCoverageCodeId")> Private m_RelatedCoverageCodeId As Integer
    <DataMember(Name:="FormTypeId")> Private m_FormTypeId As Integer

    Public Sub New()

    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub

    ''' <summary>
    ''' Each assignment reads one column on its own, so their order can change freely. A column
    ''' absent from the row makes the indexer throw ArgumentException, and a DBNull in any column
    ''' throws on the implicit numeric conversion, so the row must supply all nine columns with
    ''' non-null values.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        CoverageCodeVersionId = dr("coveragecodeversion_id")
        CoverageLimitIncludedId = dr("coveragelimitincluded_id")
        ' DataRow column lookup by name ignores case, so the capital E still matches a lower-case
        ' coverageexposure_id column.
        CoverageExposureId = dr("coverageExposure_id")
        CoverageCodeVersionGroupingId = dr("coveragecodeversiongrouping_id")
        ' Stored as Integer: a numeric 1 stays 1, but if the column arrives as Boolean True, the
        ' implicit conversion yields -1.
        ManualLimitIncluded = dr("manuallimit_included")
        ProgramTypeId = dr("programtype_id")
        FormTypeId = dr("formtype_id")
        ' Converted to Decimal, so fractions survive: a stored 0.25 becomes
        ' CoverageCodeIdPercentage = 0.25D, whereas the Integer properties hold whole numbers
        ' only.
        CoverageCodeIdPercentage = dr("coveragecode_id_percentage")
        RelatedCoverageCodeId = dr("related_coveragecode_id")
    End Sub

#Region "Properties"
    Public Property CoverageCodeVersionId() As Integer
        Get
            Return m_CoverageCodeVersionId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageCodeVersionId = Value
        End Set
    End Property

    Public Property CoverageLimitIncludedId() As Integer
        Get
            Return m_CoverageLimitIncludedId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageLimitIncludedId = Value
        End Set
    End Property

    Public Property CoverageExposureId() As Integer
        Get
            Return m_CoverageExposureId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageExposureId = Value
        End Set
    End Property

    Public Property CoverageCodeVersionGroupingId() As Integer
        Get
            Return m_CoverageCodeVersionGroupingId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageCodeVersionGroupingId = Value
        End Set
    End Property

    Public Property ProgramTypeId() As Integer
        Get
            Return m_ProgramTypeId
        End Get
        Set(ByVal Value As Integer)
            m_ProgramTypeId = Value
        End Set
    End Property

    Public Property ManualLimitIncluded() As Integer
        Get
            Return m_ManualLimitIncluded
        End Get
        Set(ByVal Value As Integer)
            m_ManualLimitIncluded = Value
        End Set
    End Property

    Public Property CoverageCodeIdPercentage() As Decimal
        Get
            Return m_CoverageCodeIdPercentage
        End Get
        Set(ByVal Value As Decimal)
            m_CoverageCodeIdPercentage = Value
        End Set
    End Property

    Public Property RelatedCoverageCodeId() As Integer
        Get
            Return m_RelatedCoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            m_RelatedCoverageCodeId = Value
        End Set
    End Property

    Public Property FormTypeId() As Integer
        Get
            Return m_FormTypeId
        End Get
        Set(value As Integer)
            m_FormTypeId = value
        End Set
    End Property

#End Region
End Class
End Namespace
