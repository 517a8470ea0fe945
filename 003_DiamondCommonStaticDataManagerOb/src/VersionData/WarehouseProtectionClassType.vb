' Represents a warehouse protection class type row as a version object. Its added integer id is
' named WarehouseProtectionClassId, without "Type", both as a property and as a data member, and
' it is read from warehouseprotectionclass_id.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WarehouseProtectionClassType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WarehouseProtectionClassId")> Private m_WarehouseProtectionClassId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' The id stays 0 until it is assigned.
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
    ''' Needs warehouseprotectionclass_id, not a column named after the class, and the value must be
    ''' non-null for CInt.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WarehouseProtectionClassId = CInt(dr("warehouseprotectionclass_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the warehouseprotectionclass_id
    ''' </summary>
    Public Property WarehouseProtectionClassId() As Integer
        Get
            Return m_WarehouseProtectionClassId
        End Get
        Set(ByVal value As Integer)
            m_WarehouseProtectionClassId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
