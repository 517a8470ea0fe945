Imports System.Runtime.Serialization

Namespace Objects.Web

    ''' <summary>
    ''' One web artifact item type, as GetWebArtifactItemTypes returns it. The message reads none of
    ''' its members, so it declares none.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ArtifactItemType
        Inherits InsObject

    End Class

End Namespace
