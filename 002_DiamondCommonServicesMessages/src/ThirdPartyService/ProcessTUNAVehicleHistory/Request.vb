' Wraps this namespace's RequestData in a WCF message contract for ProcessTUNAVehicleHistory.
Imports System.ServiceModel

Namespace ThirdPartyService.ProcessTUNAVehicleHistory
    <MessageContract(WrapperName:="ProcessTUNAVehicleHistory.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
End Namespace
