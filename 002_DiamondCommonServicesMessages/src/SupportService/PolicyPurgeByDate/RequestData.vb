Namespace SupportService.PolicyPurgeByDate

    ''' <summary>
    ''' The request data object used to purge policies by date.
    ''' </summary>
    <Runtime.Serialization.DataContract()> _
    Partial Public Class RequestData : Inherits Services.Messages.SupportService.PolicyPurge.RequestDataBase
    End Class

End Namespace
