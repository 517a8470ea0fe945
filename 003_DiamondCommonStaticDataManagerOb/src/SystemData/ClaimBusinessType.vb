' Holds one claim business type row as a serializable lookup object: the constructors hand the row
' to the base class, and the override adds the type id and an enabled flag. Only the DataMember
' fields take part in data-contract serialization, and they use the names given there.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimBusinessType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimBusinessTypeId")> _
        Private m_ClaimBusinessTypeId As Integer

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
            ClaimBusinessTypeId = dr("claimbusinesstype_id")
            ' Convert.ToBoolean treats any nonzero number as true, so 1 gives True and 0 gives
            ' False; a DBNull cell throws InvalidCastException.
            Enabled = Convert.ToBoolean(dr("enabled"))
        End Sub

        Public Property ClaimBusinessTypeId() As Integer
            Get
                Return m_ClaimBusinessTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimBusinessTypeId = value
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
