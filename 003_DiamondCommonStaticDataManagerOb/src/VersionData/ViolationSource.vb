' Holds one violation source row as a version object. It adds only an integer id, read from
' violationsource_id and serialized under the name ViolationSourceId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ViolationSource
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="ViolationSourceId")> Private m_ViolationSourceId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id stays 0 until it is assigned.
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
    ''' CInt throws on DBNull, so every loaded row must supply violationsource_id.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        ViolationSourceId = CInt(dr("violationsource_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the violationsource_id
    ''' </summary>
    Public Property ViolationSourceId() As Integer
        Get
            Return m_ViolationSourceId
        End Get
        Set(ByVal value As Integer)
            m_ViolationSourceId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
