' Holds one watercraft hull design type row as a version object. It adds an integer id, loaded
' from watercrafthulldesigntype_id and serialized as WaterCraftHullDesignTypeId, whose capital C
' differs from the class name.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullDesignType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullDesignTypeId")> Private m_WaterCraftHullDesignTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' WaterCraftHullDesignTypeId stays 0 until it is assigned.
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
    ''' A missing or DBNull column throws here instead of leaving the id at 0.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullDesignTypeId = CInt(dr("watercrafthulldesigntype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthulldesigntype_id
    ''' </summary>
    Public Property WaterCraftHullDesignTypeId() As Integer
        Get
            Return m_WaterCraftHullDesignTypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullDesignTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
