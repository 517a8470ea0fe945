Imports System.Runtime.Serialization

Namespace Objects.ESignLogging

    ''' <summary>
    ''' A logged e-signature event, as the ThirdPartyService ESign LoadESignHistory response lists it.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ESignHistory")> _
    Public Class ESignHistory
        Inherits InsObject

    End Class

End Namespace
