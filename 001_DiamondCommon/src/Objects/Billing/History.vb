Imports System.Runtime.Serialization

Namespace Objects.Billing

    ''' <summary>
    ''' Billing item held in a child collection of the billing data objects; its callers reach it
    ''' only as a collection element, so it carries no members of its own.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class History
        Inherits InsObject

        Public Sub New()
        End Sub

    End Class

End Namespace
