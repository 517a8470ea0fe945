' Reference-data type that adds only an integer role type id to the description handled by
' GenericDescriptionSystemObject. Both data constructors give the base a DataRow, after which the
' override reads the id.
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization

Namespace SystemData
    <Serializable(), DataContract([Namespace]:="http://www.policyvendor.example/common/objects/1.0")>
    Public Class CoverageCategoryRoleType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"
        <DataMember(Name:="CoverageCategoryRoleTypeId")>
        Private m_CoverageCategoryRoleTypeId As Integer

#End Region

#Region "Public Properties"
        Public Property CoverageCategoryRoleTypeId() As Integer
            Get
                Return m_CoverageCategoryRoleTypeId
            End Get
            Set(ByVal value As Integer)
                m_CoverageCategoryRoleTypeId = value
            End Set
        End Property
#End Region

#Region "Constructor"
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Only the id column is read here. A null coveragecategoryroletype_id fails the implicit
        ''' Integer conversion with an InvalidCastException.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            CoverageCategoryRoleTypeId = dr("coveragecategoryroletype_id")
        End Sub
    End Class
End Namespace
