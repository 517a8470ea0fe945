Imports System.Runtime.Serialization

Namespace Objects.Web.RouteConfiguration

    ''' <summary>
    ''' Another route that leads to the same site, held in Route.AlternativeRoutes.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AlternativeRoute
        Inherits InsObject

    End Class

    ''' <summary>
    ''' A browser a route turns away, held in Route.UnsupportedBrowsers.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UnsupportedBrowser
        Inherits InsObject

    End Class
End Namespace
