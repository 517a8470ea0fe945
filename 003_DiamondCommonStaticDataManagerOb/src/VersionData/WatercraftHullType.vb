' Holds one watercraft hull type row as a version object. It adds a single integer id, read from
' watercrafthulltype_id and serialized under the name WaterCraftHullTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullTypeId")> Private m_WaterCraftHullTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' WaterCraftHullTypeId stays 0 until it is assigned.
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
    ''' A missing or null column throws here, not a default.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullTypeId = CInt(dr("watercrafthulltype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthulltype_id
    ''' </summary>
    Public Property WaterCraftHullTypeId() As Integer
        Get
            Return m_WaterCraftHullTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
