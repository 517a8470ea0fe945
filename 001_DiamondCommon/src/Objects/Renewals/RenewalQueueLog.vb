Imports System.Runtime.Serialization

Namespace Objects.Renewals

    ''' <summary>
    ''' One renewal queue log entry, as RenewalService.GetCurrentStatus returns it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RenewalQueueLog
        Inherits InsObject

    End Class

End Namespace
