Imports System.Runtime.Serialization

Namespace Objects.GeoCode

    ''' <summary>
    ''' One wind pool item of UtilityService.GetWindPools.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class WindPool
        Inherits InsObject

    End Class

End Namespace
