' Represents a wall material type row as a version object with one integer id. The data member
' name is WallmaterialTypeId, with a lower-case m that differs from the class name
' WallMaterialType, so serialized data uses that spelling.
Imports System.Runtime.Serialization
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
<Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Class WallMaterialType
    Inherits GenericVersionObject

#Region " Class Level Variables "
    <DataMemberAttribute(name:="WallmaterialTypeId")> Private m_WallmaterialTypeId As Integer
#End Region

#Region " Constructors "
    ''' <summary>
    ''' With this constructor the id is 0 until it is set.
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
    ''' Writes the backing field directly rather than through the property. Since the setter only
    ''' stores the value, the effect is the same. A null column still throws in CInt.
    ''' </summary>
    Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
        m_WallmaterialTypeId = CInt(dr("wallmaterialtype_id"))
    End Sub

    ''' <summary>
    ''' Gets or sets the wallmaterialtype_id
    ''' </summary>
    Public Property WallmaterialTypeId() As Integer
        Get
            Return m_WallmaterialTypeId
        End Get
        Set(ByVal value As Integer)
            m_WallmaterialTypeId = value
        End Set
    End Property

#End Region

End Class
End Namespace
