Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' The driver risk alert of a TransUnion transmission.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class TransUnionTransmissionDriverRiskAlert
        Inherits InsObject
    End Class
End Namespace
