' Loads a claim check type row into a serializable object that carries an id and an enabled flag.
' The row goes to the base constructor, and the override reads the two columns specific to this
' type.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCheckType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimCheckTypeId")> _
        Private m_ClaimCheckTypeId As Integer

        <DataMember(Name:="Enabled")> _
        Private m_Enabled As Boolean

        Public Sub New()
        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Implicit conversion from the Object cell: a Decimal 7 becomes 7, and a DBNull cell
            ' throws InvalidCastException.
            ClaimCheckTypeId = dr("claimchecktype_id")
            ' A nonzero number reads as True; a string cell must be "True" or "False" in any
            ' letter case, otherwise Convert.ToBoolean throws FormatException.
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        Public Property ClaimCheckTypeId() As Integer
            Get
                Return m_ClaimCheckTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCheckTypeId = value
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

    End Class
End Namespace
