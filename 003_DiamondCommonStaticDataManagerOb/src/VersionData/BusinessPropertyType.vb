' Holds a business property type id in version data. It forwards all three constructors to
' GenericVersionObject and adds one integer loaded from the businesspropertytype_id column.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BusinessPropertyType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BusinessPropertyTypeId")>
    Private m_BusinessPropertyTypeId As Integer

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
        ' No default is applied: a DBNull value throws an InvalidCastException here instead of
        ' leaving the id at 0, and the number read gets no range check.
        BusinessPropertyTypeId = CType(dr("businesspropertytype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BusinessPropertyTypeId() As Integer
        Get
            Return m_BusinessPropertyTypeId
        End Get
        Set(ByVal value As Integer)
            m_BusinessPropertyTypeId = value
        End Set
    End Property

#End Region

End Class
End Namespace
