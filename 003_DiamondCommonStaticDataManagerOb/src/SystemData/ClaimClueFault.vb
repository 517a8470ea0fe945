' Wraps a claim clue fault lookup row: the base constructor takes the row, and the override reads
' the id, a clue code string, an enabled flag and a display position. Each value is then exposed
' through a plain property and serialized under its DataMember name.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimClueFault

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimClueFaultId")> _
        Private m_ClaimClueFaultId As Integer

        <DataMember(Name:="ClueCode")> _
        Private m_ClueCode As String

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        <DataMember(Name:="DisplayOrder")> _
        Private m_DisplayOrder As Integer

        ''' <summary>
        ''' With this constructor, ClueCode stays Nothing until it is assigned.
        ''' </summary>
        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimClueFaultId = dr("claimcluefault_id")
            ' A DBNull clue code becomes an empty string through ToString, whereas the id and
            ' display order columns throw InvalidCastException on DBNull.
            ClueCode = dr("cluecode").ToString()
            ' Convert.ToBoolean accepts a numeric cell, where 0 gives False and 5 gives True, or a
            ' string such as "true".
            Enabled = Convert.ToBoolean(dr("enabled"))
            DisplayOrder = dr("displayorder")
        End Sub

        Public Property ClaimClueFaultId() As Integer
            Get
                Return m_ClaimClueFaultId
            End Get

            Set(ByVal value As Integer)
                m_ClaimClueFaultId = value
            End Set
        End Property

        Public Property ClueCode() As String
            Get
                Return m_ClueCode
            End Get

            Set(ByVal value As String)
                m_ClueCode = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get

            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property

        Public Property DisplayOrder() As Integer
            Get
                Return m_DisplayOrder
            End Get

            Set(ByVal value As Integer)
                m_DisplayOrder = value
            End Set
        End Property

    End Class
End Namespace
