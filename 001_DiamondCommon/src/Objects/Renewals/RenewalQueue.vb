Imports System.Runtime.Serialization

Namespace Objects.Renewals

    ''' <summary>
    ''' One renewal queue item, as RenewalService.ProcessRenewalQueueItem carries it.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class RenewalQueue
        Inherits InsObject

    End Class

End Namespace
