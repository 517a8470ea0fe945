' Maps one storage type row to a serializable object whose only own value is the integer from
' storagetype_id, with construction left to GenericVersionObject.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StorageType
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
            ' CInt converts integer, decimal or numeric-string values; non-numeric text throws
            ' InvalidCastException.
            StorageTypeId = CInt(dr("storagetype_id"))
        End Sub

        <DataMember(Name:="StorageTypeId")> Private m_StorageTypeId As Integer
        Public Property StorageTypeId() As Integer
            Get
                Return m_StorageTypeId
            End Get
            Set(ByVal value As Integer)
                m_StorageTypeId = value
            End Set
        End Property
    End Class
End Namespace
