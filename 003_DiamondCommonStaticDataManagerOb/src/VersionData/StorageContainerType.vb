' Holds a storage container type row for serialization; the data constructors pass the row to
' GenericVersionObject and the override reads storagecontainertype_id.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StorageContainerType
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
            ' DBNull in this column makes CInt throw InvalidCastException, so the row source must
            ' supply a non-null id.
            StorageContainerTypeId = CInt(dr("storagecontainertype_id"))
        End Sub

        ''' <summary>
        ''' The field stays 0 until a load or setter call assigns it.
        ''' </summary>
        <DataMember(Name:="StorageContainerTypeId")> Private m_StorageContainerTypeId As Integer
        Public Property StorageContainerTypeId() As Integer
            Get
                Return m_StorageContainerTypeId
            End Get
            Set(ByVal value As Integer)
                m_StorageContainerTypeId = value
            End Set
        End Property
    End Class
End Namespace
