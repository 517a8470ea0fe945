' Maps an entity type row to a serializable versioned object that adds a single integer id to what
' the base object loads.
Imports System.Runtime.Serialization

Namespace VersionData

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class EntityType
        Inherits GenericVersionObject

        ''' <summary>
        ''' With DataContract serialization, constructors are not run on deserialized objects, so
        ''' this field is restored only from the EntityTypeId member.
        ''' </summary>
        <DataMember(Name:="EntityTypeId")> _
        Private m_EntityTypeId As Integer

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Reads entitytype_id through the property setter; a DBNull value throws
        ''' InvalidCastException instead of giving 0.
        ''' </summary>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            EntityTypeId = CType(dr("entitytype_id"), Integer)
        End Sub

        Public Property EntityTypeId() As Integer
            Get
                Return m_EntityTypeId
            End Get
            Set(ByVal value As Integer)
                m_EntityTypeId = value
            End Set
        End Property


    End Class

End Namespace
