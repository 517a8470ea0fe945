Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' One close reason of a claim feature, listed on the A-Plus and C.L.U.E. claim data.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class FeatureCloseReasons
        Inherits InsObject
    End Class
End Namespace
