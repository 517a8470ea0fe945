' Holds one structure usage row; GenericVersionObject gets the row from each data constructor and
' the override copies structureusage_id into StructureUsageId.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StructureUsage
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
            ' A row without a structureusage_id column makes the indexer throw ArgumentException;
            ' DBNull makes CInt throw.
            StructureUsageId = CInt(dr("structureusage_id"))
        End Sub

        ''' <summary>
        ''' Serialized as StructureUsageId whatever the field is called.
        ''' </summary>
        <DataMember(Name:="StructureUsageId")> Private m_StructureUsageId As Integer
        Public Property StructureUsageId() As Integer
            Get
                Return m_StructureUsageId
            End Get
            Set(ByVal value As Integer)
                m_StructureUsageId = value
            End Set
        End Property
    End Class
End Namespace
