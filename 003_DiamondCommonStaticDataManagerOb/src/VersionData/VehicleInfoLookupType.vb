' Represents one vehicle info lookup type row as a version object and adds an integer id to the
' columns the base class loads. Its data contract name is VersionDataVehicleInfoLookupType, not
' the class name, so serialized payloads and their consumers must use that name.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="VersionDataVehicleInfoLookupType")> _
Public Class VehicleInfoLookupType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleInfoLookupTypeId")> Private m_VehicleInfoLookupTypeId As Integer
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

#Region " Properties "

    ''' <summary>
    ''' Reads vehicleinfolookuptype_id with CInt. If the row lacks that column, the DataRow indexer
    ''' throws, and a DBNull value throws InvalidCastException.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleInfoLookupTypeId = CInt(dr("vehicleinfolookuptype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehicleinfolookuptype_id
    ''' </summary>
    Public Property VehicleInfoLookupTypeId() As Integer
        Get
            Return m_VehicleInfoLookupTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleInfoLookupTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
