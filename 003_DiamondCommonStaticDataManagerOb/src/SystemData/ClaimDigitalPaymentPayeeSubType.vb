' Wraps one digital payment payee sub type lookup row: the row goes to the base constructor, and
' the override reads claimdigitalpaymentpayeesubtype_id into the Integer id, which is serialized
' as ClaimDigitalPaymentPayeeSubTypeId.
Imports System.Runtime.Serialization

Namespace SystemData

    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class ClaimDigitalPaymentPayeeSubType

        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="ClaimDigitalPaymentPayeeSubTypeId")> _
        Private m_ClaimDigitalPaymentPayeeSubTypeId As Integer

        Public Sub New()
        End Sub

        ''' <summary>
        ''' A Nothing view throws NullReferenceException at drv.Row.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' Implicit conversion: a Decimal cell of 4 gives 4, a string "4" also gives 4, and a
            ' DBNull cell throws InvalidCastException.
            ClaimDigitalPaymentPayeeSubTypeId = dr("claimdigitalpaymentpayeesubtype_id")
        End Sub

        Public Property ClaimDigitalPaymentPayeeSubTypeId() As Integer
            Get
                Return m_ClaimDigitalPaymentPayeeSubTypeId
            End Get

            Set(ByVal value As Integer)
                m_ClaimDigitalPaymentPayeeSubTypeId = value
            End Set
        End Property

    End Class
End Namespace
