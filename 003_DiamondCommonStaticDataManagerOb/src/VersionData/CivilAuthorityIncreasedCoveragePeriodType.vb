' Represents one civil authority increased coverage period type as a versioned static-data object
' that pairs the period type id with an indemnity option type id. Construction goes through the
' base class, and the override fills both ids from the matching row columns.
Imports Diamond.Common.StaticDataManager.Objects.VersionObject
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CivilAuthorityIncreasedCoveragePeriodType
        Inherits GenericVersionObject

        <DataMember(Name:="CivilAuthorityIncreasedCoveragePeriodTypeId")> Private m_CivilAuthorityIncreasedCoveragePeriodTypeId As Integer
        ''' <summary>
        ''' Like the id field above, this field is serialized directly by the data contract, so
        ''' deserialization bypasses the setter.
        ''' </summary>
        <DataMember(Name:="IndemnityOptionTypeId")> Private m_IndemnityOptionTypeId As Integer


#Region "Public Constructors..."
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

        ''' <summary>
        ''' Both columns convert implicitly to Integer. A DBNull or missing column throws rather
        ''' than leaving zero.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            CivilAuthorityIncreasedCoveragePeriodTypeId = dr("civilauthorityincreasedcoverageperiodtype_id")
            IndemnityOptionTypeId = dr("indemnityoptiontype_id")
        End Sub

#Region "Properties"

        Public Property CivilAuthorityIncreasedCoveragePeriodTypeId() As Integer
            Get
                Return m_CivilAuthorityIncreasedCoveragePeriodTypeId
            End Get
            Set(ByVal value As Integer)
                m_CivilAuthorityIncreasedCoveragePeriodTypeId = value
            End Set
        End Property

        Public Property IndemnityOptionTypeId() As Integer
            Get
                Return m_IndemnityOptionTypeId
            End Get
            Set(ByVal value As Integer)
                m_IndemnityOptionTypeId = value
            End Set
        End Property

#End Region

    End Class

End Namespace
