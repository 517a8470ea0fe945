' Holds one vehicle title status type row as a version object. It adds an integer id to what the
' base class loads, and the id is serialized as VehicleTitleStatusTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleTitleStatusType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleTitleStatusTypeId")> Private m_VehicleTitleStatusTypeId As Integer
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
    ''' Uses CInt on vehicletitlestatustype_id. A DBNull or non-numeric value throws, and a
    ''' fractional value is rounded to the nearest even integer, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleTitleStatusTypeId = CInt(dr("vehicletitlestatustype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehicletitlestatustype_id
    ''' </summary>
    Public Property VehicleTitleStatusTypeId() As Integer
        Get
            Return m_VehicleTitleStatusTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleTitleStatusTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
