' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the auto line's vehicle replacement, worked on the vehicles the request
' carries.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AutoService

Public Class AutoService
    Implements IAutoService

    ''' <summary>
    ''' Puts a new vehicle, under the same unit number and on the request's policy image, in the place
    ''' of the vehicle whose unit number is the request's VehicleNum; an unknown number is refused.
    ''' </summary>
    Public Function ReplaceVehicle(ByVal request As ReplaceVehicle.Request) As ReplaceVehicle.Response Implements IAutoService.ReplaceVehicle
        Dim response As New ReplaceVehicle.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim data = request.RequestData
        Dim old = data.Vehicles.FirstOrDefault(Function(v) v.UnitNum = data.VehicleNum)
        If old Is Nothing Then
            response.DiamondValidation.AddError("Vehicle " & data.VehicleNum & " is not on the policy.")
            Return response
        End If
        Dim vehicles As New InsCollection(Of Vehicle)
        For Each v In data.Vehicles
            vehicles.Add(If(v Is old, New Vehicle With {.UnitNum = old.UnitNum, .PolicyId = data.PolicyId, .PolicyImageNum = data.ImageNum}, v))
        Next
        response.ResponseData.Vehicles = vehicles
        response.ResponseData.Success = True
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function BeginReplaceVehicle(ByVal request As ReplaceVehicle.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAutoService.BeginReplaceVehicle
        Throw New NotImplementedException()
    End Function
    Private Function EndReplaceVehicle(ByVal e As IAsyncResult) As ReplaceVehicle.Response Implements IAutoService.EndReplaceVehicle
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
