' A client-side proxy for the version operations. Each synchronous method passes its request to
' the inherited Execute, together with its own name read by reflection, and returns Execute's
' result under the matching Response type. The GetBusinessObject override passes
' GetBusinessObjectInternal the IVersionService interface, three fixed strings and the requested
' method name. The Begin/End members exist so that the class fills every IVersionService member.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.VersionService


Namespace Global.Diamond.Common.Services.Proxies
Public Class VersionServiceProxy
    Inherits ProxyBase
    Implements IVersionService
    Protected Overrides Function GetBusinessObject(methodName As String) As Object
        ' The three strings and the empty Type array are the same on every call, so methodName is
        ' the only argument that varies.
        Return GetBusinessObjectInternal(Of IVersionService)("VersionService", "Diamond.Services", "Diamond.Services.VersionService", methodName, New Type() {})
    End Function

    Public Function CheckSystemVersions(request As CheckSystemVersions.Request) As CheckSystemVersions.Response Implements IVersionService.CheckSystemVersions
        ' Here GetCurrentMethod.Name gives "CheckSystemVersions", so renaming this method silently
        ' changes the name Execute receives.
        Return Execute(Of CheckSystemVersions.Request, CheckSystemVersions.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginCheckSystemVersions(request As CheckSystemVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVersionService.BeginCheckSystemVersions
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndCheckSystemVersions(e As IAsyncResult) As CheckSystemVersions.Response Implements IVersionService.EndCheckSystemVersions
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This has the same shape as CheckSystemVersions, with "GetADiamondVersion" sent as the name.
    ''' The request is not checked first, so Nothing goes on to Execute as is.
    ''' </summary>
    Public Function GetADiamondVersion(request As GetADiamondVersion.Request) As GetADiamondVersion.Response Implements IVersionService.GetADiamondVersion
        Return Execute(Of GetADiamondVersion.Request, GetADiamondVersion.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    Public Function GetAssemblyInfo(request As GetAssemblyInfo.Request) As GetAssemblyInfo.Response Implements IVersionService.GetAssemblyInfo
        Return Execute(Of GetAssemblyInfo.Request, GetAssemblyInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginGetAssemblyInfo(request As GetAssemblyInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IVersionService.BeginGetAssemblyInfo
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(ComponentModel.EditorBrowsableState.Never)>
    Public Function EndGetAssemblyInfo(e As IAsyncResult) As GetAssemblyInfo.Response Implements IVersionService.EndGetAssemblyInfo
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
