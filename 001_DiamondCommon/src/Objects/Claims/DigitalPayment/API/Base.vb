' Holds a currency code and total as one reusable contract; the payment webhook Payments object
' nests it.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API
    Public Class Base

        <Serializable>
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
        Public Class Amount
            <System.Runtime.Serialization.DataMember(Name:="currency", EmitDefaultValue:=False)>
            Public Property Currency As String

            ''' <summary>
            ''' With EmitDefaultValue off, a total of exactly 0 is left out when serialized.
            ''' </summary>
            <System.Runtime.Serialization.DataMember(Name:="total", EmitDefaultValue:=False)>
            Public Property Total As Decimal

        End Class

    End Class

End Namespace
