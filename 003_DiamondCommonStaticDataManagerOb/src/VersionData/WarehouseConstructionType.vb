' Holds one warehouse construction type row as a version object. The only added state is an
' integer id, loaded from warehouseconstructiontype_id and serialized as
' WarehouseConstructionTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WarehouseConstructionType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WarehouseConstructionTypeId")> Private m_WarehouseConstructionTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' WarehouseConstructionTypeId is 0 until it is set or loaded from a row.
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
    ''' A missing or DBNull warehouseconstructiontype_id makes this throw rather than default.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WarehouseConstructionTypeId = CInt(dr("warehouseconstructiontype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the warehouseconstructiontype_id
    ''' </summary>
    Public Property WarehouseConstructionTypeId() As Integer
        Get
            Return m_WarehouseConstructionTypeId
        End Get
        Set(ByVal value As Integer)
            m_WarehouseConstructionTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
