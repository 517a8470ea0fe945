' Maps a digital payment type lookup row to a serializable object whose own field is the Integer
' id. The base constructor receives the row, and the override reads the id from
' claimdigitalpaymenttype_id.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimDigitalPaymentType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimDigitalPaymentTypeId")> _
        Private m_ClaimDigitalPaymentTypeId As Integer

        ''' <summary>
        ''' Leaves the id at 0 until it is assigned.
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
            ' Any numeric cell within the Int32 range converts; a DBNull cell throws
            ' InvalidCastException.
            ClaimDigitalPaymentTypeId = dr("claimdigitalpaymenttype_id")
        End Sub

        Public Property ClaimDigitalPaymentTypeId() As Integer
            Get
                Return m_ClaimDigitalPaymentTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimDigitalPaymentTypeId = value
            End Set
        End Property

    End Class
End Namespace
