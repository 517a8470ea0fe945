' Holds one watercraft hull fuel tank type row as a version object. The added integer id is read
' from watercrafthullfueltanktype_id and serialized as WaterCraftHullFuelTankTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullFuelTankType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullFuelTankTypeId")> Private m_WaterCraftHullFuelTankTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' WaterCraftHullFuelTankTypeId is 0 until it is assigned.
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
    ''' A DBNull or missing column throws here rather than producing 0.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullFuelTankTypeId = CInt(dr("watercrafthullfueltanktype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthullfueltanktype_id
    ''' </summary>
    Public Property WaterCraftHullFuelTankTypeId() As Integer
        Get
            Return m_WaterCraftHullFuelTankTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullFuelTankTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
