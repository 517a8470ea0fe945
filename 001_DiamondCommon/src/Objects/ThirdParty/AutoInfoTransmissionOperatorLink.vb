Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' Links an operator to an auto information transmission.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class AutoInfoTransmissionOperatorLink
        Inherits InsObject
    End Class
End Namespace
