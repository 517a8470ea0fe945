' Client-side proxy for auto service calls. The convenience ReplaceVehicle overload packs its
' arguments into a request and sends it through the message overload, which passes it to the
' inherited Execute. It then copies the validation result, the returned vehicles and the success
' flag back to the caller. GetBusinessObject supplies the inherited lookup with fixed names for
' the auto service.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AutoService

Namespace Global.Diamond.Common.Services.Proxies.AutoServices
    ''' <summary>
    ''' Proxy for handling auto service calls.
    ''' </summary>
    Public Class AutoServiceProxy
        Inherits ProxyBase
        Implements IAutoService

        ''' <summary>
        ''' Provides a mechanism to specify the correct Business Object to call for
        ''' an Auto request.
        ''' </summary>
        ''' <param name="methodName">The method being called</param>
        ''' <returns>BO/MO</returns>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' The three fixed strings and the incoming method name are handed to the inherited
            ' generic lookup, typed against IAutoService.
            Return GetBusinessObjectInternal(Of IAutoService)("AutoService", "Diamond.Services", "Diamond.Services.AutoService", methodName)
        End Function

        ''' <summary>
        ''' Both ByRef parameters are overwritten: the caller's vehicles reference is replaced by
        ''' the collection in the response, and Errors receives the response's validation.
        ''' </summary>
        Public Function ReplaceVehicle(ByRef vehicles As InsCollection(Of Vehicle), policyId As Integer, imageNum As Integer, drivers As InsCollection(Of Driver), vehicleNum As IdValue, ByRef Errors As DiamondValidation) As Boolean
            Dim request As New ReplaceVehicle.Request
            request.RequestData.Vehicles = vehicles
            request.RequestData.PolicyId = policyId
            request.RequestData.ImageNum = imageNum
            request.RequestData.Drivers = drivers
            request.RequestData.VehicleNum = vehicleNum

            Dim response As ReplaceVehicle.Response = ReplaceVehicle(request)

            Errors = response.DiamondValidation
            vehicles = response.ResponseData.Vehicles
            Return response.ResponseData.Success
        End Function

        Public Function ReplaceVehicle(request As ReplaceVehicle.Request) As ReplaceVehicle.Response Implements IAutoService.ReplaceVehicle
            ' GetCurrentMethod().Name evaluates to "ReplaceVehicle" here, so renaming this method
            ' changes the name Execute receives.
            Return Execute(Of ReplaceVehicle.Request, ReplaceVehicle.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' Hidden from editor listings, and calling it throws NotImplementedException, as
        ''' EndReplaceVehicle does.
        ''' </summary>
        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function BeginReplaceVehicle(request As ReplaceVehicle.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAutoService.BeginReplaceVehicle
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
        Public Function EndReplaceVehicle(e As IAsyncResult) As ReplaceVehicle.Response Implements IAutoService.EndReplaceVehicle
            Throw New NotImplementedException()
        End Function
    End Class
End Namespace
