' Client-side implementation of IReinsuranceService that hands each synchronous call to
' ProxyBase.Execute, passing the typed request together with the name of the calling method.
' GetBusinessObject tells the base class which service, assembly and type stand behind these
' calls. The Begin/End pairs required by the interface only throw NotImplementedException and are
' hidden from editor member lists, so callers must use the synchronous methods.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Processing
Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel

Namespace Global.Diamond.Common.Services.Proxies

    Public Class ReinsuranceServiceProxy
        Inherits ProxyBase
        Implements IReinsuranceService

#Region "Methods"

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            ' Passes the service name, assembly name and full type name as string literals, so a
            ' rename on the service side is not caught at compile time.
            Return MyBase.GetBusinessObjectInternal(Of IReinsuranceService)("ReinsuranceService", "Diamond.Services", "Diamond.Services.ReinsuranceService", methodName)
        End Function

        Public Function CreateReinsurancePremiumData(request As ReinsuranceService.CreateReinsurancePremiumData.Request) As ReinsuranceService.CreateReinsurancePremiumData.Response Implements IReinsuranceService.CreateReinsurancePremiumData
            ' GetCurrentMethod.Name yields "CreateReinsurancePremiumData", so the name Execute
            ' receives equals the interface member; renaming the method changes that value.
            Return Me.Execute(Of ReinsuranceService.CreateReinsurancePremiumData.Request, ReinsuranceService.CreateReinsurancePremiumData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Calling this pair throws at once; there is no asynchronous path through this proxy.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateReinsurancePremiumData(request As ReinsuranceService.CreateReinsurancePremiumData.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReinsuranceService.BeginCreateReinsurancePremiumData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateReinsurancePremiumData(e As IAsyncResult) As ReinsuranceService.CreateReinsurancePremiumData.Response Implements IReinsuranceService.EndCreateReinsurancePremiumData
            Throw New NotImplementedException()
        End Function

        Public Function CreateReinsuranceClaimData(request As ReinsuranceService.CreateReinsuranceClaimData.Request) As ReinsuranceService.CreateReinsuranceClaimData.Response Implements IReinsuranceService.CreateReinsuranceClaimData
            ' Execute gets the claim-data request and response types as type arguments, which
            ' fixes the response type it returns.
            Return Me.Execute(Of ReinsuranceService.CreateReinsuranceClaimData.Request, ReinsuranceService.CreateReinsuranceClaimData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Present only to satisfy the interface, like the premium-data pair.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCreateReinsuranceClaimData(request As ReinsuranceService.CreateReinsuranceClaimData.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReinsuranceService.BeginCreateReinsuranceClaimData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCreateReinsuranceClaimData(e As IAsyncResult) As ReinsuranceService.CreateReinsuranceClaimData.Response Implements IReinsuranceService.EndCreateReinsuranceClaimData
            Throw New NotImplementedException()
        End Function

        Public Function LoadPolicyReinsuranceData(request As ReinsuranceService.LoadPolicyReinsuranceData.Request) As ReinsuranceService.LoadPolicyReinsuranceData.Response Implements IReinsuranceService.LoadPolicyReinsuranceData
            ' Same forwarding pattern; here the method name passed is "LoadPolicyReinsuranceData".
            Return Me.Execute(Of ReinsuranceService.LoadPolicyReinsuranceData.Request, ReinsuranceService.LoadPolicyReinsuranceData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPolicyReinsuranceData(request As ReinsuranceService.LoadPolicyReinsuranceData.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReinsuranceService.BeginLoadPolicyReinsuranceData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPolicyReinsuranceData(e As IAsyncResult) As ReinsuranceService.LoadPolicyReinsuranceData.Response Implements IReinsuranceService.EndLoadPolicyReinsuranceData
            Throw New NotImplementedException()
        End Function

        Public Function LoadClaimReinsuranceData(request As ReinsuranceService.LoadClaimReinsuranceData.Request) As ReinsuranceService.LoadClaimReinsuranceData.Response Implements IReinsuranceService.LoadClaimReinsuranceData
            ' Forwards the claim-level load, adding nothing to the request before Execute.
            Return Me.Execute(Of ReinsuranceService.LoadClaimReinsuranceData.Request, ReinsuranceService.LoadClaimReinsuranceData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimReinsuranceData(request As ReinsuranceService.LoadClaimReinsuranceData.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReinsuranceService.BeginLoadClaimReinsuranceData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimReinsuranceData(e As IAsyncResult) As ReinsuranceService.LoadClaimReinsuranceData.Response Implements IReinsuranceService.EndLoadClaimReinsuranceData
            Throw New NotImplementedException()
        End Function

        Public Function LoadTreatyReinsuranceData(request As ReinsuranceService.LoadTreatyReinsuranceData.Request) As ReinsuranceService.LoadTreatyReinsuranceData.Response Implements IReinsuranceService.LoadTreatyReinsuranceData
            ' The treaty-level load follows the same pattern; a new operation needs the same three
            ' members, a forwarding method and a throwing Begin/End pair.
            Return Me.Execute(Of ReinsuranceService.LoadTreatyReinsuranceData.Request, ReinsuranceService.LoadTreatyReinsuranceData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadTreatyReinsuranceData(request As ReinsuranceService.LoadTreatyReinsuranceData.Request, callback As AsyncCallback, [object] As [Object]) As IAsyncResult Implements IReinsuranceService.BeginLoadTreatyReinsuranceData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' End methods take the IAsyncResult parameter that ProxyUtility.IsEndAsyncPatternMethod
        ''' looks for, but here they only throw.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadTreatyReinsuranceData(e As IAsyncResult) As ReinsuranceService.LoadTreatyReinsuranceData.Response Implements IReinsuranceService.EndLoadTreatyReinsuranceData
            Throw New NotImplementedException()
        End Function

#End Region
    End Class

End Namespace
