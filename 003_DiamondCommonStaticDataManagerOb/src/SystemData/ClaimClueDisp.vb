' Represents a claim clue disposition lookup row that holds an id, a text code, an enabled flag
' and a display position. The base class receives the row, and the override reads these four
' columns. All four fields are serialized under their DataMember names.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimClueDisp

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimClueDispId")> _
        Private m_ClaimClueDispId As Integer

        <DataMember(Name:="ClueDisp")> _
        Private m_ClueDisp As String

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        ''' <summary>
        ''' Stores the displayorder column as it was read; nothing in this class sorts by it.
        ''' </summary>
        <DataMember(Name:="DisplayOrder")> _
        Private m_DisplayOrder As Integer

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ClaimClueDispId = dr("claimcluedisp_id")
            ' ToString turns a DBNull cell into an empty string, so ClueDisp is never Nothing
            ' after a row load, although it is Nothing after the parameterless constructor.
            ClueDisp = dr("cluedisp").ToString()
            Enabled = Convert.ToBoolean(dr("enabled"))
            ' Implicit Integer conversion: a cell of 2.5 rounds to 2 under banker's rounding, and
            ' a DBNull cell throws InvalidCastException.
            DisplayOrder = dr("displayorder")
        End Sub

        Public Property ClaimClueDispId() As Integer
            Get
                Return m_ClaimClueDispId
            End Get

            Set(ByVal value As Integer)
                m_ClaimClueDispId = value
            End Set
        End Property

        Public Property ClueDisp() As String
            Get
                Return m_ClueDisp
            End Get

            Set(ByVal value As String)
                m_ClueDisp = value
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
