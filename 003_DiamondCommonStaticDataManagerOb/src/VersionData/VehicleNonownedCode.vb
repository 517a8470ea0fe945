' Wraps a vehicle non-owned code row as a version object. The base constructors accept a DataRow
' or a DataRowView, and this class adds only an integer id, serialized as VehicleNonownedCodeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleNonownedCode
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleNonownedCodeId")> Private m_VehicleNonownedCodeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' VehicleNonownedCodeId stays 0 until it is set or loaded.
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
    ''' Converts vehiclenonownedcode_id with CInt, so a null column value throws rather than giving
    ''' 0.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        VehicleNonownedCodeId = CInt(dr("vehiclenonownedcode_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the vehiclenonownedcode_id
    ''' </summary>
    Public Property VehicleNonownedCodeId() As Integer
        Get
            Return m_VehicleNonownedCodeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleNonownedCodeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
