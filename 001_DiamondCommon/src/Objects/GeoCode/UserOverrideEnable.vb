Imports System.Runtime.Serialization

Namespace Objects.GeoCode

    ''' <summary>
    ''' One user override enable item of UtilityService.GetUserOverrideEnables.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UserOverrideEnable
        Inherits InsObject

    End Class

End Namespace
