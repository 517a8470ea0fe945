' Holds a burglary alarm system type id in version data. Parameters written without ByVal are
' still passed by value, so these constructors behave like those of the other classes here.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BurglaryAlarmSystemType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BurglaryAlarmSystemTypeId")>
    Private m_BurglaryAlarmSystemTypeId As Integer
#End Region

#Region " Constructors "
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(drv As DataRowView)
        MyBase.New(drv)
    End Sub

    Public Sub New(dr As DataRow)
        MyBase.New(dr)
    End Sub
#End Region

    Protected Overrides Sub LoadObjectSpecificFromDataRow(dr As DataRow)
        ' The mixed-case column name resolves because DataRow column lookup falls back to a
        ' case-insensitive match; DBNull still throws.
        BurglaryAlarmSystemTypeId = CType(dr("BurglaryAlarmSystemType_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BurglaryAlarmSystemTypeId() As Integer
        Get
            Return m_BurglaryAlarmSystemTypeId
        End Get
        Set(value As Integer)
            m_BurglaryAlarmSystemTypeId = value
        End Set
    End Property
#End Region

End Class
End Namespace
