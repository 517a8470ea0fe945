Imports System.Runtime.Serialization

Namespace Objects.Administration

    ''' <summary>
    ''' One entry of the automatic non-renewal transaction reason list that
    ''' LoadAutomaticNonRenewalTransReasonCombo carries. The messages read none of its members, so
    ''' it declares none.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class LoadAutomaticNonRenewalTransReasonCombo
        Inherits InsObject

    End Class

End Namespace
