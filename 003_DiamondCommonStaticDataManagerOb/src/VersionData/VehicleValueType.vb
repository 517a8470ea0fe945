' Holds one vehicle value type row as a version object. The only state added to the base class's
' columns is an integer id, read from vehiclevaluetype_id and serialized as VehicleValueTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleValueType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleValueTypeId")> Private m_VehicleValueTypeId As Integer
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
    ''' CInt throws on DBNull and rounds any fractional numeric value, so the column must hold a
    ''' whole, non-null number.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleValueTypeId = CInt(dr("vehiclevaluetype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehiclevaluetype_id
    ''' </summary>
    Public Property VehicleValueTypeId() As Integer
        Get
            Return m_VehicleValueTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleValueTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
