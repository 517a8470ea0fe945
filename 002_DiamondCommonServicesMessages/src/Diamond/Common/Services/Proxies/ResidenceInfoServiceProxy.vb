Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' Implements IResidenceInfoService, whose one operation, LoadAll, is forwarded through the
	''' inherited Execute. Its Begin/End pair only satisfies the interface.
	''' </summary>
	Public Class ResidenceInfoServiceProxy : Inherits ProxyBase : Implements IResidenceInfoService

#Region "Service Proxy"

		''' <summary>
		''' Names this proxy's back end with unchecked literals bound through IResidenceInfoService.
		''' These strings must follow any service-side rename. The Type array is empty, as in the
		''' other proxies.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			Return MyBase.GetBusinessObjectInternal(Of IResidenceInfoService)("ResidenceInfoService" _
				, "Diamond.Services" _
				, "Diamond.Services.ResidenceInfoService" _
				, methodName, New Type() {})
		End Function
#End Region
		''' <summary>
		''' The operation name is taken from this method's own name, so renaming LoadAll changes
		''' what is passed to Execute.
		''' </summary>
		Public Function LoadAll(request As Messages.ResidenceInfoService.LoadAll.Request) As Messages.ResidenceInfoService.LoadAll.Response Implements IResidenceInfoService.LoadAll
			' The request is forwarded as given. The two type arguments must stay the LoadAll
			' Request and Response pair.
			Return Execute(Of Messages.ResidenceInfoService.LoadAll.Request, Messages.ResidenceInfoService.LoadAll.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function BeginLoadAll(request As Messages.ResidenceInfoService.LoadAll.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IResidenceInfoService.BeginLoadAll
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
		Public Function EndLoadAll(e As IAsyncResult) As Messages.ResidenceInfoService.LoadAll.Response Implements IResidenceInfoService.EndLoadAll
			Throw New NotImplementedException()
		End Function

	End Class
End Namespace
