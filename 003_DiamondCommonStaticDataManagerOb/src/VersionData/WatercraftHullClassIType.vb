Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullClassIType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullClassITypeId")> Private m_WaterCraftHullClassITypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' The id stays 0 until it is set or loaded.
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
    ''' CInt requires a non-null value in this column.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullClassITypeId = CInt(dr("watercrafthullclassitype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthullclassitype_id
    ''' </summary>
    Public Property WaterCraftHullClassITypeId() As Integer
        Get
            Return m_WaterCraftHullClassITypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullClassITypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
