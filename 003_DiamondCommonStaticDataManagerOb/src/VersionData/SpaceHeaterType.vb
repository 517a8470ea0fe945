' Represents one space heater type row; GenericVersionObject receives the row from each data
' constructor and the override stores spaceheatertype_id in SpaceHeaterTypeId.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SpaceHeaterType
        Inherits GenericVersionObject

        ''' <summary>
        ''' The parameterless form leaves SpaceHeaterTypeId at 0 until it is assigned.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.new(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A row with 4 here yields SpaceHeaterTypeId 4.
            SpaceHeaterTypeId = CInt(dr("spaceheatertype_id"))
        End Sub

        <DataMember(Name:="SpaceHeaterTypeId")> Private m_SpaceHeaterTypeId As Integer
        Public Property SpaceHeaterTypeId() As Integer
            Get
                Return m_SpaceHeaterTypeId
            End Get
            Set(ByVal value As Integer)
                m_SpaceHeaterTypeId = value
            End Set
        End Property
    End Class
End Namespace
