Imports System.Runtime.Serialization

Namespace Objects.ThirdParty.PitneyBowes

    ''' <summary>
    ''' One result code returned for an address verification transmission; the transmission keeps
    ''' them as a child collection.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AddressVerificationTransmissionResultCode
        Inherits InsObject
    End Class
End Namespace
