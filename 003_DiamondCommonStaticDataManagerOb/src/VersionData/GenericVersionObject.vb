' Holds the description, version id and table order shared by version records. It fills them from
' a DataRow and then passes the row to the LoadObjectSpecificFromDataRow hook. The DataField
' attributes name the same columns that LoadFromDataRow reads. The fields are protected, so
' subclasses can set them without going through the properties.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace VersionData
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public MustInherit Class GenericVersionObject
        Inherits VersionObjectBase

        <DataMember(Name:="Description")> _
        <DataField("dscr")> _
        Protected m_Description As String

        <DataMember(Name:="VersionId")> _
        <DataField("version_id")> _
        Protected m_VersionId As Integer

        <DataMember(Name:="TableOrder")> _
        <DataField("tableorder")> _
        Protected m_TableOrder As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Replaces the inherited load instead of calling MyBase.LoadFromDataRow. The hook runs
        ''' last, so it can read the common fields already set.
        ''' </summary>
        Public Overrides Sub LoadFromDataRow(ByVal dr As DataRow)

            If (dr.Table.Columns.Contains("dscr")) Then
                Description = Convert.ToString(dr("dscr"))
            Else
                Description = String.Empty
            End If

            ' version_id is required: a missing column throws at the indexer, and a DBNull value
            ' throws in Convert.ToInt32.
            VersionId = Convert.ToInt32(dr("version_id"))
            ' Only a missing tableorder column defaults to 0; a column that is present but DBNull
            ' throws.
            If (dr.Table.Columns.Contains("tableorder")) Then
                TableOrder = Convert.ToInt32(dr("tableorder"))
            Else
                TableOrder = 0
            End If

            LoadObjectSpecificFromDataRow(dr)

        End Sub

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                m_Description = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property TableOrder() As Integer
            Get
                Return m_TableOrder
            End Get
            Set(ByVal value As Integer)
                m_TableOrder = value
            End Set
        End Property


    End Class
End Namespace
