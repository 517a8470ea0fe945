Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' The name, address and phones that LoadEntity returns for one entity record. Declares no
    ''' members of its own.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CompanyEntity
        Inherits Entity

    End Class

End Namespace
