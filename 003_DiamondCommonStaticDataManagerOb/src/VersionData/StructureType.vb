' Maps a structure type row to an object with its own id and a category type id. Unlike the
' sibling classes here it derives from ACORDGenericVersionObject, which receives the DataRow or
' DataRowView from each data constructor; this override reads both integer columns.
Imports System.Runtime.Serialization

Namespace VersionData
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> <Serializable()>
    Public Class StructureType
        Inherits ACORDGenericVersionObject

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
            ' If structuretype_id loads but categorytype_id is DBNull, CInt throws with
            ' StructureTypeId already assigned.
            StructureTypeId = CInt(dr("structuretype_id"))
            CategoryTypeId = CInt(dr("categorytype_id"))
        End Sub

        <DataMember(Name:="StructureTypeId")> Private m_StructureTypeId As Integer
        Public Property StructureTypeId() As Integer
            Get
                Return m_StructureTypeId
            End Get
            Set(ByVal value As Integer)
                m_StructureTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' DataContractSerializer writes CategoryTypeId before StructureTypeId, since members
        ''' without an Order are sorted alphabetically.
        ''' </summary>
        <DataMember(Name:="CategoryTypeId")> Private m_CategoryTypeId As Integer
        Public Property CategoryTypeId() As Integer
            Get
                Return m_CategoryTypeId
            End Get
            Set(ByVal value As Integer)
                m_CategoryTypeId = value
            End Set
        End Property
    End Class
End Namespace
