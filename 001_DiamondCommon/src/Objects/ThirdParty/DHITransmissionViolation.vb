Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One violation returned in a DHI transmission.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class DHITransmissionViolation
        Inherits InsObject
    End Class
End Namespace
