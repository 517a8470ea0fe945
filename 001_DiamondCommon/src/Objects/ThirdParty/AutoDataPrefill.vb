Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The auto data prefill section of a third-party Request. It holds what its callers set; Request only asks whether it is empty.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AutoDataPrefill
        Inherits InsObject
    End Class
End Namespace
