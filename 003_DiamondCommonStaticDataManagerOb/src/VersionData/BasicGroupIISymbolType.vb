' Holds the id of a Basic Group II symbol type in version data. Construction and the loading of
' common fields are left to GenericVersionObject, and this class contributes only the one integer.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BasicGroupIISymbolType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BasicGroupIISymbolTypeId")>
    Private m_BasicGroupIISymbolTypeId As Integer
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
        ' The id is copied as is with no range check, so 0 or a negative value from the row is
        ' kept unchanged.
        BasicGroupIISymbolTypeId = CType(dr("basicgroupiisymboltype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BasicGroupIISymbolTypeId() As Integer
        Get
            Return m_BasicGroupIISymbolTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BasicGroupIISymbolTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
