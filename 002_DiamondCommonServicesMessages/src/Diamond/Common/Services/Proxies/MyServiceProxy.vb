' Client proxy for the MyService contract. Each synchronous call hands its request and its own
' name to the inherited Execute, which gets a business object from GetBusinessObject, copies the
' shared security tokens onto the request and calls the like-named method by reflection.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Messages.MyService
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies
    Public Class MyServiceProxy
        Inherits ProxyBase
        Implements IMyService

#Region " Business Object "

		Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
			Return MyBase.GetBusinessObjectInternal(Of IMyService)("MyService", "Diamond.Services", "Diamond.Services.MyService", methodName)
		End Function

#End Region

#Region "  MyMethod "
		Public Function MyMethod(ByVal request As MyMethod.Request) As MyMethod.Response Implements IMyService.MyMethod
			' GetCurrentMethod.Name yields "MyMethod", and Execute finds the target with GetMethod
			' by that name, so renaming this method breaks the call unless the business object's
			' method is renamed too.
			Return Me.Execute(Of MyMethod.Request, MyMethod.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginMyMethod(ByVal request As MyMethod.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IMyService.BeginMyMethod
			Throw New NotImplementedException
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndMyMethod(ByVal e As System.IAsyncResult) As MyMethod.Response Implements IMyService.EndMyMethod
			Throw New NotImplementedException
		End Function

#End Region

	End Class

End Namespace
