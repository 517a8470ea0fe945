' Holds one violation code type row as a version object whose only added state is an integer id.
' The id is read from violationcodetype_id and carried in serialization as ViolationCodeTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ViolationCodeType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="ViolationCodeTypeId")> Private m_ViolationCodeTypeId As Integer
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
    ''' Needs a non-null violationcodetype_id, because CInt throws on DBNull.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        ViolationCodeTypeId = CInt(dr("violationcodetype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the violationcodetype_id
    ''' </summary>
    Public Property ViolationCodeTypeId() As Integer
        Get
            Return m_ViolationCodeTypeId
        End Get
        Set(ByVal value As Integer)
            m_ViolationCodeTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
