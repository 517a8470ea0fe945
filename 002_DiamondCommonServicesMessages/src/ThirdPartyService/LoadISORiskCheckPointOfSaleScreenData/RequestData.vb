Imports System.Runtime.Serialization

Namespace ThirdPartyService.LoadISORiskCheckPointOfSaleScreenData

    ''' <summary>
    ''' The request body of the risk-check point-of-sale screen load.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

End Namespace
