' Holds a burglary robbery protective safeguard type id in version data. It adds just that integer
' to GenericVersionObject and reads it from a DataRow in the row-loading override.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Namespace VersionData
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<Serializable()>
Public Class BurglaryRobberyProtectiveSafeguardType
    Inherits GenericVersionObject

#Region " Class Member Declarations "
    <DataMember(Name:="BurglaryRobberyProtectiveSafeguardTypeId")>
    Private m_BurglaryRobberyProtectiveSafeguardTypeId As Integer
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
        ' This column is named in mixed case where most classes here use lowercase. Both work
        ' because column lookup ignores case when only one column matches, but a DBNull value
        ' still throws.
        BurglaryRobberyProtectiveSafeguardTypeId = CType(dr("BurglaryRobberyProtectiveSafeguardType_id"), Integer)
    End Sub

#Region " Class Property Declarations "
    Public Property BurglaryRobberyProtectiveSafeguardTypeId() As Integer
        Get
            Return m_BurglaryRobberyProtectiveSafeguardTypeId
        End Get
        Set(ByVal Value As Integer)
            m_BurglaryRobberyProtectiveSafeguardTypeId = Value
        End Set
    End Property
#End Region

End Class
End Namespace
