Imports System.Runtime.Serialization

Namespace Objects.Web.Theme

    ''' <summary>
    ''' A tag of a theme, held in Theme.ThemeTags; the customer variant adds its CustomerId.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ThemeTag
        Inherits InsObject

    End Class
End Namespace
