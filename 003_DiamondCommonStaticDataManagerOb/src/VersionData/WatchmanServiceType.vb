' Holds one watchman service type row as a version object. It adds only an integer id, read from
' watchmanservicetype_id and serialized as WatchmanServiceTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatchmanServiceType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WatchmanServiceTypeId")> Private m_WatchmanServiceTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor WatchmanServiceTypeId stays 0 until it is assigned.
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
    ''' CInt throws on DBNull, so the row must carry a value in this column.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WatchmanServiceTypeId = CInt(dr("watchmanservicetype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watchmanservicetype_id
    ''' </summary>
    Public Property WatchmanServiceTypeId() As Integer
        Get
            Return m_WatchmanServiceTypeId
        End Get
        Set(ByVal value As Integer)
            m_WatchmanServiceTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
