Imports System.Runtime.Serialization

Namespace Objects.Billing
    ''' <remarks>
    ''' There is no entity to be used for store front, so using Billing CardHolder.
    ''' </remarks>
    <Serializable>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CardHolder
        Inherits Entity
    End Class
End Namespace
