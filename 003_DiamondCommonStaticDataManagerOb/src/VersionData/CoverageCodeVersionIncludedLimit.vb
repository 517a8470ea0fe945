' Holds five integer values that are read by column name from one DataRow. The DataRow and
' DataRowView constructors pass their input to GenericVersionObject, and the Protected override
' below copies this class's own columns through the properties. The private fields, not the
' properties, carry the DataMember names, so the data contract serializer writes and reads the
' fields directly.
Namespace VersionData
<Serializable()> _
<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class CoverageCodeVersionIncludedLimit
    Inherits GenericVersionObject

    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeVersionId")> _
    Private m_CoverageCodeVersionId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageLimitIncludedId")> _
    Private m_CoverageLimitIncludedId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageExposureId")> _
    Private m_CoverageExposureId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="CoverageCodeVersionGroupingId")> _
    Private m_CoverageCodeVersionGroupingId As Integer
    <System.Runtime.Serialization.DataMemberAttribute(Name:="ManualLimitIncluded")> _
    Private m_ManualLimitIncluded As Integer

#Region " Public Constructors "
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(ByVal drv As DataRowView)
        MyBase.New(drv)
    End Sub
    Public Sub New(ByVal dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

#Region " Public LoadObjectSpecificFromDataRow "
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' Each indexer result is an Object that is narrowed implicitly to Integer. A missing
        ' column throws ArgumentException and a DBNull value throws InvalidCastException. Because
        ' the assignments run top to bottom, a failure leaves the earlier properties already set.
        CoverageCodeVersionId = dr("coveragecodeversion_id")
        CoverageLimitIncludedId = dr("coveragelimitincluded_id")
        ' The mixed-case column name still resolves, because a DataRow name lookup falls back to a
        ' case-insensitive match.
        CoverageExposureId = dr("coverageExposure_id")
        CoverageCodeVersionGroupingId = dr("coveragecodeversiongrouping_id")
        ' The value is kept as a plain Integer with no mapping to Boolean, so a stored 1 loads as
        ' 1.
        ManualLimitIncluded = dr("manuallimit_included")
    End Sub
#End Region

#Region " Public Properties "
    Public Property CoverageCodeVersionId() As Integer
        Get
            Return m_CoverageCodeVersionId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeVersionId = value
        End Set
    End Property
    Public Property CoverageLimitIncludedId() As Integer
        Get
            Return m_CoverageLimitIncludedId
        End Get
        Set(ByVal value As Integer)
            m_CoverageLimitIncludedId = value
        End Set
    End Property
    Public Property CoverageExposureId() As Integer
        Get
            Return m_CoverageExposureId
        End Get
        Set(ByVal value As Integer)
            m_CoverageExposureId = value
        End Set
    End Property
    Public Property CoverageCodeVersionGroupingId() As Integer
        Get
            Return m_CoverageCodeVersionGroupingId
        End Get
        Set(ByVal value As Integer)
            m_CoverageCodeVersionGroupingId = value
        End Set
    End Property
    Public Property ManualLimitIncluded() As Integer
        Get
            Return m_ManualLimitIncluded
        End Get
        Set(ByVal value As Integer)
            m_ManualLimitIncluded = value
        End Set
    End Property
#End Region

End Class
End Namespace
