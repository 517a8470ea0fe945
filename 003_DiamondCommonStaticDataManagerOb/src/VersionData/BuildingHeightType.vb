' Holds a building height type id in version data. The id is the only field this class adds; it is
' filled from the buildingheighttype_id column and serialized under the name BuildingHeightTypeId.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BuildingHeightType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BuildingHeightTypeId")>
    Private m_BuildingHeightTypeId As Integer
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
        ' CType converts a numeric string such as "12" to 12, but DBNull or non-numeric text
        ' throws.
        BuildingHeightTypeId = CType(dr("buildingheighttype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BuildingHeightTypeId() As Integer
        Get
            Return m_BuildingHeightTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BuildingHeightTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
