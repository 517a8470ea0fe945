Imports System.Runtime.Serialization

Namespace Objects
    ''' <summary>
    ''' The second named client of a Client (Client.Name2): an entity with its own name, address,
    ''' phones and emails, stamped with NameAddressSource.Client2 when it is assigned.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class Client2
        Inherits Entity

        Public Sub New()
        End Sub

    End Class
End Namespace
