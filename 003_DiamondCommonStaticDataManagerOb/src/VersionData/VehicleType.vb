' Maps a vehicle type row to a version object. Its only added state is the integer VehicleTypeId,
' filled from the vehicletype_id column and serialized under the same name.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleTypeId")> Private m_VehicleTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor VehicleTypeId remains 0 until it is assigned.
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
    ''' The vehicletype_id column must exist and be non-null, otherwise the indexer or CInt throws.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleTypeId = CInt(dr("vehicletype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehicletype_id
    ''' </summary>
    Public Property VehicleTypeId() As Integer
        Get
            Return m_VehicleTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
