Imports System.Runtime.Serialization

Namespace Objects.Policy

    ''' <summary>
    ''' A miscellaneous charge on a policy, held by the billing data objects (BusinessData.MiscCharges,
    ''' Billing.Data.MiscCharges) and the policy service messages. Callers reach it only as a
    ''' collection element, so it carries no members of its own.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class MiscCharge
        Inherits InsObject

        Public Sub New()
        End Sub

    End Class

End Namespace
