' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the auto line's vehicle replacement, worked on the vehicles the request
' carries.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Messages.AutoService

Public Class AutoService
    Implements IDisposable

    ''' <summary>
    ''' Puts a new vehicle, under the same unit number and on the request's policy image, in the place
    ''' of the vehicle whose unit number is the request's VehicleNum; an unknown number is refused.
    ''' </summary>
    Public Function ReplaceVehicle(ByVal request As ReplaceVehicle.Request) As ReplaceVehicle.Response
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

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
