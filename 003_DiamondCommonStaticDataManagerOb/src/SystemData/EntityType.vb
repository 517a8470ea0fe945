Imports System.Xml.Serialization


Namespace SystemData
    ''' <summary>
    ''' Represents a single EntityType.
    ''' </summary>
    <System.Serializable(), System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="SystemDataEntityTypes")> _
    Public Class EntityType : Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The contract is published as "SystemDataEntityTypes", not "EntityType". Clients bind to
        ''' that name and to "EntityTypeId", so neither can change without breaking them.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(name:="EntityTypeId")> _
        Private m_EntityTypeId As Integer

        Public Sub New()
            MyBase.new()
        End Sub

        ''' <summary>
        ''' Public Constructor.
        ''' </summary>
        ''' <param name="drv"></param>
        ''' <remarks></remarks>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            ' This passes the DataRowView itself rather than drv.Row, so the base class's
            ' DataRowView overload is the one used.
            MyBase.new(drv)
        End Sub

        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.new(dr)
        End Sub

        ''' <summary>
        ''' Populates the class from a specific row within a DataTable.
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' DBNull or non-numeric values throw, so every row must carry an id.
            EntityTypeId = CInt(dr("entitytype_id"))
        End Sub

        ''' <summary>
        ''' Get/set the EntityTypeId.
        ''' </summary>
        ''' <value></value>
        ''' <returns></returns>
        ''' <remarks></remarks>
        Public Property EntityTypeId() As Integer
            Set(ByVal Value As Integer)
                m_EntityTypeId = Value
            End Set
            Get
                Return m_EntityTypeId
            End Get
        End Property
    End Class
End Namespace
