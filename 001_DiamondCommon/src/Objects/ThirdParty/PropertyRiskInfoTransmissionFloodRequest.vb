Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The flood part of a property risk information request.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class PropertyRiskInfoTransmissionFloodRequest
        Inherits InsObject
    End Class
End Namespace
