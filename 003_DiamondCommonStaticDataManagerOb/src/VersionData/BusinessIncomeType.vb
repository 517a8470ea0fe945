' Holds a business income type id in version data. The private field is what gets serialized under
' BusinessIncomeTypeId, and the property just reads and writes it.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BusinessIncomeType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BusinessIncomeTypeId")>
    Private m_BusinessIncomeTypeId As Integer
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
        ' Requires businessincometype_id in the row with a numeric value; CType throws on DBNull,
        ' and the indexer throws if the column is absent.
        BusinessIncomeTypeId = CType(dr("businessincometype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BusinessIncomeTypeId() As Integer
        Get
            Return m_BusinessIncomeTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BusinessIncomeTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
