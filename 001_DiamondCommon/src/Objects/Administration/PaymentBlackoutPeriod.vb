Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' A period in which payments are blocked, as the DeletePaymentBlackoutPeriod messages name it.
    ''' They read none of its members, so it declares none.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PaymentBlackoutPeriod
        Inherits InsObject

    End Class

End Namespace
