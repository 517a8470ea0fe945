' Represents a watercraft hull class II type row as a version object with one integer id. The
' class is spelled WatercraftHullClassIIType, but the property and data member use
' WaterCraftHullClassIITypeId with a capital C, and serialized data follows that spelling.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftHullClassIIType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaterCraftHullClassIITypeId")> Private m_WaterCraftHullClassIITypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' The id is 0 until it is set or loaded.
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
    ''' Reads watercrafthullclassiitype_id, and a null value throws in CInt.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaterCraftHullClassIITypeId = CInt(dr("watercrafthullclassiitype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafthullclassiitype_id
    ''' </summary>
    Public Property WaterCraftHullClassIITypeId() As Integer
        Get
            Return m_WaterCraftHullClassIITypeId
        End Get
        Set(ByVal value As Integer)
            m_WaterCraftHullClassIITypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
