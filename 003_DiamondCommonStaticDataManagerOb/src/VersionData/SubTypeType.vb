' Maps a sub type row to a serializable object with its own id and a vehicle rating type id,
' mirroring the shape of SizeType. Construction goes through GenericVersionObject and the override
' reads both integer columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class SubTypeType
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
            ' Reads subtypetype_id first, so a failure on vehicleratingtype_id leaves
            ' SubTypeTypeId set and VehicleRatingTypeId unchanged.
            SubTypeTypeId = CInt(dr("subtypetype_id"))
            VehicleRatingTypeId = CInt(dr("vehicleratingtype_id"))
        End Sub

        <DataMember(Name:="SubTypeTypeId")> Private m_SubTypeTypeId As Integer
        Public Property SubTypeTypeId() As Integer
            Get
                Return m_SubTypeTypeId
            End Get
            Set(ByVal value As Integer)
                m_SubTypeTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Serialized under the same VehicleRatingTypeId name as the SizeType member.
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
