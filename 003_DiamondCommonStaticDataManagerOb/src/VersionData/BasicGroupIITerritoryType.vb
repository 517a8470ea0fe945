' Holds the id of a Basic Group II territory type in version data. It is loaded from the
' basicgroupiiterritorytype_id column and exposed through a getter and setter that do nothing
' beyond storing the field.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BasicGroupIITerritoryType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BasicGroupIITerritoryTypeId")>
    Private m_BasicGroupIITerritoryTypeId As Integer
#End Region

#Region " Constructors "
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' A missing column makes the DataRow indexer raise an ArgumentException, and DBNull makes
        ' CType raise an InvalidCastException.
        BasicGroupIITerritoryTypeId = CType(dr("basicgroupiiterritorytype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BasicGroupIITerritoryTypeId() As Integer
        Get
            Return m_BasicGroupIITerritoryTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BasicGroupIITerritoryTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
