Imports System.Runtime.Serialization

Namespace Objects.Policy.Agency

    ''' <summary>
    ''' A producer available to an agency's book, as the LoadAvailableProducers messages carry it.
    ''' They read none of its members, so it declares none.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AgencyBookProducer
        Inherits InsObject

    End Class

End Namespace
