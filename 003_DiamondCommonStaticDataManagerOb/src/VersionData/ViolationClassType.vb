' Represents a violation class type row as a version object. It adds one integer id, loaded from
' violationclasstype_id and serialized under the data member name ViolationClassTypeId.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class ViolationClassType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="ViolationClassTypeId")> Private m_ViolationClassTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' ViolationClassTypeId is 0 until it is set or loaded from a row.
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
    ''' A missing column or a DBNull value makes this throw, not default.
    ''' </summary>
    Protected Overrides sub LoadObjectSpecificFromDataRow(byval dr as datarow)
        ViolationClassTypeId = CInt(dr("violationclasstype_id"))
    end sub

    ''' <summary>
    ''' Gets or sets the violationclasstype_id
    ''' </summary>
    Public Property ViolationClassTypeId() As Integer
        Get
            Return m_ViolationClassTypeId
        End Get
        Set(ByVal value As Integer)
            m_ViolationClassTypeId = value
        End Set
    End Property

#End Region
    
End Class
End Namespace
