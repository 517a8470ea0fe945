' A serializable data holder derived from InsObject. It stores three Decimal amounts (Amount,
' SplitTotal and Difference) and a collection of Transaction objects. Nothing in the class
' computes one amount from the others; each is kept exactly as set, so a caller that changes one
' must set the related values itself.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Transaction

Namespace ClaimsService

    ''' <summary>
    ''' KnownType registers Transaction with the data contract serializer so the collection's items
    ''' can be read back. Serializable adds support for the runtime's attribute-based formatters.
    ''' </summary>
    <KnownType(GetType(Transaction))>
    <Serializable()>
    <DataContract()>
    Public Class SplitTransactionScreenData
        Inherits InsObject

        <DataMember(Name:="Amount", EmitDefaultValue:=False)>
        Private m_Amount As Decimal
        <DataMember(Name:="SplitTotal", EmitDefaultValue:=False)>
        Private m_SplitTotal As Decimal
        <DataMember(Name:="Difference", EmitDefaultValue:=False)>
        Private m_Difference As Decimal
        ''' <summary>
        ''' Starts as Nothing. A Nothing collection is omitted from the message.
        ''' </summary>
        <DataMember(Name:="Transactions", EmitDefaultValue:=False)>
        Private m_Transactions As InsCollection(Of Transaction)

        Public Property Amount() As Decimal
            Get
                Return m_Amount
            End Get
            Set(value As Decimal)
                m_Amount = value
            End Set
        End Property

        Public Property SplitTotal() As Decimal
            Get
                Return m_SplitTotal
            End Get
            Set(value As Decimal)
                m_SplitTotal = value
            End Set
        End Property

        Public Property Difference() As Decimal
            Get
                Return m_Difference
            End Get
            Set(value As Decimal)
                m_Difference = value
            End Set
        End Property

        Public Property Transactions() As InsCollection(Of Transaction)
            Get
                ' Lazy creation means the getter never returns Nothing. Reading it once on the
                ' sender, however, turns an absent member into an empty collection that is then
                ' serialized.
                If m_Transactions Is Nothing Then
                    m_Transactions = New InsCollection(Of Transaction)
                End If
                Return m_Transactions
            End Get
            Set(value As InsCollection(Of Transaction))
                m_Transactions = value
            End Set
        End Property

#Region "Serialization"

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region


        Public Sub New()
        End Sub
    End Class
End Namespace
