' Represents a watercraft hull material type row as a version object. It adds only an integer id,
' loaded from watercrafthullmaterialtype_id and serialized as WaterCraftHullMaterialTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullMaterialType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullMaterialTypeId")> Private m_WaterCraftHullMaterialTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id is 0 until it is set.
    ''' </summary>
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

#Region " Properties "

    ''' <summary>
    ''' Needs a non-null watercrafthullmaterialtype_id, because CInt throws on DBNull.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullMaterialTypeId = CInt(dr("watercrafthullmaterialtype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthullmaterialtype_id
    ''' </summary>
    Public Property WaterCraftHullMaterialTypeId() As Integer
        Get
            Return m_WaterCraftHullMaterialTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullMaterialTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
