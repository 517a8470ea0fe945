' Maps a size type row to a serializable object carrying its own id and a vehicle rating type id;
' the data constructors pass the row to GenericVersionObject and the override reads both integer
' columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SizeType
        Inherits GenericVersionObject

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
            ' The row must supply both columns: a missing name makes the DataRow indexer throw
            ' ArgumentException, and DBNull makes CInt throw.
            SizeTypeId = CInt(dr("sizetype_id"))
            VehicleRatingTypeId = CInt(dr("vehicleratingtype_id"))
        End Sub

        <DataMember(Name:="SizeTypeId")> Private m_SizeTypeId As Integer
        Public Property SizeTypeId() As Integer
            Get
                Return m_SizeTypeId
            End Get
            Set(ByVal value As Integer)
                m_SizeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' SubTypeType exposes a member with the same DataMember name, VehicleRatingTypeId, filled
        ''' from the same column name.
        ''' </summary>
        <DataMember(Name:="VehicleRatingTypeId")> Private m_VehicleRatingTypeId As Integer
        Public Property VehicleRatingTypeId() As Integer
            Get
                Return m_VehicleRatingTypeId
            End Get
            Set(ByVal value As Integer)
                m_VehicleRatingTypeId = value
            End Set
        End Property
    End Class
End Namespace
