' Carries a BCEG type id as version data on top of the shared fields, with the same three
' forwarding constructors and row-loading override as the other classes in this namespace.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BCEGType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BCEGTypeId")>
    Private m_BCEGTypeId As Integer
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

    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        ' A DBNull or non-numeric bcegtype_id value makes CType throw, so the row must always
        ' carry a number in it.
        BCEGTypeId = CType(dr("bcegtype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BCEGTypeId() As Integer
        Get
            Return m_BCEGTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BCEGTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
