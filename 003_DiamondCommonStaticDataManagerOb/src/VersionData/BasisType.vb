' Represents a basis type option in version data and links it to the coverage code it belongs to.
' LoadObjectSpecificFromDataRow copies the two integer columns into the properties. The DataMember
' names on the private fields fix how the object looks when serialized.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BasisType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BasisTypeId")>
    Private m_BasisTypeId As Integer

    <DataMember(Name:="CoverageCodeId")>
    Private m_CoverageCodeId As Integer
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
        BasisTypeId = CType(dr("basistype_id"), Integer)
        ' Both ids are required. If this column is DBNull, CType throws after BasisTypeId has
        ' already been set, so the object is left only partly loaded.
        CoverageCodeId = CType(dr("coveragecode_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BasisTypeId() As Integer
        Get
            Return m_BasisTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BasisTypeId = Value
        End Set
    End Property
    Public Property CoverageCodeId() As Integer
        Get
            Return m_CoverageCodeId
        End Get
        Set(ByVal Value As Integer)
            m_CoverageCodeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
