Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' The header of a hurricane blackout; its counties and zip codes (IBlackoutLocation) point
    ''' back to it by HurricaneBlackoutId. Callers reach it only as a whole object.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class HurricaneBlackout
        Inherits InsObject

        Public Sub New()
        End Sub

    End Class

End Namespace
