' Represents a watercraft type row as a version object. Its only added state is an integer id,
' loaded from watercrafttype_id and serialized as WatercraftTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WatercraftType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WatercraftTypeId")> Private m_WatercraftTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id is 0 until it is set.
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
    ''' CInt throws on DBNull, so every loaded row must supply this column.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        WatercraftTypeId = CInt(dr("watercrafttype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the watercrafttype_id
    ''' </summary>
    Public Property WatercraftTypeId() As Integer
        Get
            Return m_WatercraftTypeId
        End Get
        Set(ByVal value As Integer)
            m_WatercraftTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
