' Holds a bureau type id in version data, a single integer added to the common fields. Its
' constructors only pass their argument to GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BureauType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BureauTypeId")>
    Private m_BureauTypeId As Integer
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
        ' The id is required; a missing or DBNull bureautype_id column makes the load throw.
        BureauTypeId = CType(dr("bureautype_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BureauTypeId() As Integer
        Get
            Return m_BureauTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BureauTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
