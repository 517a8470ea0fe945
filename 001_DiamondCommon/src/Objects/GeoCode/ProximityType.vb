Imports System.Runtime.Serialization

Namespace Objects.GeoCode

    ''' <summary>
    ''' One proximity type item of UtilityService.GetProximityTypes.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ProximityType
        Inherits InsObject

    End Class

End Namespace
