' Maps a claim court type lookup row to a serializable object: the base class takes the row, and
' the override reads claimcourttype_id into the Integer id.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimCourtType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimCourtTypeId")> _
        Private m_ClaimCourtTypeId As Integer

        ''' <summary>
        ''' Leaves the id at 0 until the property is set.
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
            ' A DBNull cell throws InvalidCastException here, and a value beyond the Int32 range
            ' throws OverflowException.
            ClaimCourtTypeId = dr("claimcourttype_id")
        End Sub

        Public Property ClaimCourtTypeId() As Integer
            Get
                Return m_ClaimCourtTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimCourtTypeId = value
            End Set
        End Property

    End Class
End Namespace
