' Represents one collision type row as a serializable version object holding only its id, which is
' read from collisiontype_id when the object is built from a DataRow or DataRowView through
' GenericVersionObject.
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class CollisionType
        Inherits GenericVersionObject

#Region " Data Transfer Properties "
        ''' <summary>
        ''' The private field is the data member, so the serializer reads and writes it directly
        ''' under the name CollisionTypeId.
        ''' </summary>
        <DataMember(Name:="CollisionTypeId")> _
        Private m_CollisionTypeId As Integer
#End Region

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' A DBNull id throws InvalidCastException through the implicit conversion.
            CollisionTypeId = dr("collisiontype_id")
        End Sub

        ''' <summary>
        ''' Value of the CollisionTypeId
        ''' </summary>
        Public Property CollisionTypeId() As Integer
            Get
                Return m_CollisionTypeId
            End Get
            Set(ByVal Value As Integer)
                m_CollisionTypeId = Value
            End Set
        End Property
    End Class
End Namespace
