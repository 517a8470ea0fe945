' Holds one waive-vehicle-inspection reason row as a version object. It adds one integer id, read
' from the WaiveVehicleInspectionReason_id column and serialized as
' WaiveVehicleInspectionReasonId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WaiveVehicleInspectionReason
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WaiveVehicleInspectionReasonId")> Private m_WaiveVehicleInspectionReasonId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' WaiveVehicleInspectionReasonId remains 0 until it is assigned.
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
    ''' CInt requires a non-null value, and a DBNull in this column throws instead of producing 0.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WaiveVehicleInspectionReasonId = CInt(dr("WaiveVehicleInspectionReason_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the WaiveVehicleInspectionReason_id
    ''' </summary>
    Public Property WaiveVehicleInspectionReasonId() As Integer
        Get
            Return m_WaiveVehicleInspectionReasonId
        End Get
        Set(ByVal value As Integer)
            m_WaiveVehicleInspectionReasonId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
