' Represents a vehicle use type row as a version object with an integer id and a string code. The
' id column is required, but the acord_code column may be missing from the source table. Both
' values are serialized under their property names.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class VehicleUseType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="VehicleUseTypeId")> Private m_VehicleUseTypeId As Integer
    <DataMemberAttribute(name:="AcordCode")> Private m_AcordCode As String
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

    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        ' The id is read first, so a null or missing id throws before AcordCode is touched.
        Me.VehicleUseTypeId = CInt(dr("vehicleusetype_id"))
        ' Checks the table schema so that rows from tables without acord_code still load, with
        ' AcordCode set to String.Empty. When the column exists but holds DBNull, ToString also
        ' returns an empty string, so after loading AcordCode is never Nothing.
        If dr.Table.Columns.Contains("acord_code") Then
            Me.AcordCode = dr("acord_code").ToString()
        Else
            Me.AcordCode = String.Empty
        End If
    end sub

    ''' <summary>
    ''' Gets or sets the vehicleusetype_id
    ''' </summary>
    Public Property VehicleUseTypeId() As Integer
        Get
            Return m_VehicleUseTypeId
        End Get
        Set(ByVal value As Integer)
            m_VehicleUseTypeId = value
        End Set
    End Property

    ''' <summary>
    ''' Gets or sets the acord_code
    ''' </summary>
    Public Property AcordCode() As String
        Get
            Return m_AcordCode
        End Get
        Set(ByVal value As String)
            m_AcordCode = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
