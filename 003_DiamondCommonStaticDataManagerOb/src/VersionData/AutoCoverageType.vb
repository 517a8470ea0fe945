' Holds one auto coverage type entry of version data: an integer id read from a DataRow, added to
' whatever GenericVersionObject loads. The object can be carried by data contract or binary
' serialization, and all three constructors only forward their argument to the base class.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class AutoCoverageType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="AutoCoverageTypeId")> _
    Private m_AutoCoverageTypeId As Integer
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
        ' DataRow column lookup falls back to a case-insensitive match, so the mixed-case name
        ' still finds the column. A DBNull value makes CType throw.
        AutoCoverageTypeId = CType(dr("AutoCoverageType_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property AutoCoverageTypeId() As Integer
        Get
            Return m_AutoCoverageTypeId
        End Get
        Set(ByVal Value As Integer)
            m_AutoCoverageTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
