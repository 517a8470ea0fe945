' Represents one selectable limit for a coverage code version within a program type. It holds ids
' for the coverage code, exposure, grouping, limit and form type, along with a sort position and a
' default flag. It derives from GenericVersionObject: the row constructors hand their row to the
' base class, and the override fills all nine properties from one row. Each field is a DataMember
' and is serialized with the object.
Imports System.Runtime.Serialization

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
Public Class ProgramTypeCoverageCodeVersionLimit : Inherits GenericVersionObject

    <DataMember(Name:="CoverageCodeVersionId")> Private m_CoverageCodeVersionId As Integer
    <DataMember(Name:="CoverageCodeId")> Private m_CoverageCodeId As Integer
    <DataMember(Name:="CoverageExposureId")> Private m_CoverageExposureId As Integer
    <DataMember(Name:="CoverageCodeVersionGroupingId")> Private m_CoverageCodeVersionGroupingId As Integer
    <DataMember(Name:="CoverageLimitId")> Private m_CoverageLimitId As Integer
    <DataMember(Name:="ProgramTypeId")> Private m_ProgramTypeId As Integer
    <DataMember(Name:="LimitOrder")> Private m_LimitOrder As Integer
    ''' <summary>
    ''' False until loaded, so an object built with the parameterless constructor does not report
    ''' itself as the default limit.
    ''' </summary>
    <DataMember(Name:="IsDefaultLimit")> Private m_IsDefaultLimit As Boolean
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
    ''' The column reads are independent, so their order does not matter. A missing column throws
    ''' ArgumentException, and a DBNull in any column throws on the implicit conversion.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        CoverageCodeVersionId = dr("coveragecodeversion_id")
        CoverageCodeId = dr("coveragecode_id")
        CoverageExposureId = dr("coverageexposure_id")
        CoverageCodeVersionGroupingId = dr("coveragecodeversiongrouping_id")
        CoverageLimitId = dr("coveragelimit_id")
        ' A stored 2 gives LimitOrder = 2; the value is only carried here, and nothing in this
        ' class sorts by it.
        LimitOrder = dr("limitorder")
        ProgramTypeId = dr("programtype_id")
        FormTypeId = dr("formtype_id")
        ' Converted implicitly to Boolean: a bit column arrives as True or False, a numeric 0
        ' gives False and any other number gives True.
        IsDefaultLimit = dr("is_default_limit")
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

    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageCodeId = Value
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

    Public Property CoverageLimitId() As Integer
        Get
            Return m_CoverageLimitId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageLimitId = Value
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

    Public Property LimitOrder() As Integer
        Get
            Return m_LimitOrder
        End Get
        Set(ByVal Value As Integer)
            m_LimitOrder = Value
        End Set
    End Property

    Public Property IsDefaultLimit() As Boolean
        Get
            Return m_IsDefaultLimit
        End Get
        Set(ByVal Value As Boolean)
            m_IsDefaultLimit = Value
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
