' Client-side proxy for the detail settings service: each synchronous operation of
' IDetailSettingsService passes its request object and its own method name to the inherited
' Execute helper and returns the typed response. The ProxyBase base class supplies Execute and
' GetBusinessObjectInternal. This class only adds, through its GetBusinessObject override, the
' service, assembly and type names used to obtain an object implementing the same interface. Every
' Begin/End pair the interface requires throws NotImplementedException when called, so only the
' synchronous methods can be used. The class declares no fields, so it holds no state of its own
' between calls.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.DetailSettingService

Namespace Global.Diamond.Common.Services.Proxies

    Public Class DetailSettingServiceProxy
        Inherits ProxyBase
        Implements IDetailSettingsService

#Region "Overrides"
        ''' <summary>
        ''' Takes a method name and returns whatever GetBusinessObjectInternal produces for
        ''' IDetailSettingsService, passing it three fixed strings that name the service, its
        ''' assembly and its full type; editing any of them changes what the base class is asked to
        ''' resolve for every operation in this proxy.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            Return MyBase.GetBusinessObjectInternal(Of IDetailSettingsService)("DetailSettingsService", "Diamond.Services", "Diamond.Services.DetailSettingsService", methodName)
        End Function

#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Reflection.MethodInfo.GetCurrentMethod.Name gives this method's own name, so Execute
        ''' receives the string "GetSettingDescription"; renaming a wrapper therefore also changes
        ''' the operation name handed to Execute.
        ''' </summary>
        Public Function GetSettingDescription(request As GetSettingDescription.Request) As GetSettingDescription.Response Implements IDetailSettingsService.GetSettingDescription
            ' The two type arguments fix the request and response types, so the result is already
            ' typed as GetSettingDescription.Response and this method needs no cast.
            Return Execute(Of GetSettingDescription.Request, GetSettingDescription.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never keeps this member out of IntelliSense; it exists to satisfy
        ''' the interface's Begin/End pattern and throws on any call, so it never returns an
        ''' IAsyncResult.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGetSettingDescription(request As GetSettingDescription.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginGetSettingDescription
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Throws on every call, like its Begin partner; because no Begin call returns, there is
        ''' never an IAsyncResult to pass in here.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGetSettingDescription(e As IAsyncResult) As GetSettingDescription.Response Implements IDetailSettingsService.EndGetSettingDescription
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same forwarding shape as GetSettingDescription: the request goes to Execute unchanged,
        ''' paired with the name "GetSettings".
        ''' </summary>
        Public Function GetSettings(request As GetSettings.Request) As GetSettings.Response Implements IDetailSettingsService.GetSettings
            Return Execute(Of GetSettings.Request, GetSettings.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden and throwing, like every Begin method here; callers that need non-blocking
        ''' behaviour have only the synchronous GetSettings to build on.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGetSettings(request As GetSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginGetSettings
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGetSettings(e As IAsyncResult) As GetSettings.Response Implements IDetailSettingsService.EndGetSettings
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The request is neither inspected nor checked for Nothing in this method, so whatever
        ''' Execute does with an empty or missing request applies here too; the name passed is
        ''' "GetSettingsByCSL".
        ''' </summary>
        Public Function GetSettingsByCSL(request As GetSettingsByCSL.Request) As GetSettingsByCSL.Response Implements IDetailSettingsService.GetSettingsByCSL
            Return Execute(Of GetSettingsByCSL.Request, GetSettingsByCSL.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGetSettingsByCSL(request As GetSettingsByCSL.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginGetSettingsByCSL
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGetSettingsByCSL(e As IAsyncResult) As GetSettingsByCSL.Response Implements IDetailSettingsService.EndGetSettingsByCSL
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the name "GetSettingValue"; the response type argument must match the
        ''' interface signature or the Implements clause would not compile.
        ''' </summary>
        Public Function GetSettingValue(request As GetSettingValue.Request) As GetSettingValue.Response Implements IDetailSettingsService.GetSettingValue
            Return Execute(Of GetSettingValue.Request, GetSettingValue.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGetSettingValue(request As GetSettingValue.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginGetSettingValue
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGetSettingValue(e As IAsyncResult) As GetSettingValue.Response Implements IDetailSettingsService.EndGetSettingValue
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The whole long method name, "GetSettingValueByPolicyIDImageAndVersion", is what reaches
        ''' Execute, so the name must match exactly, including case and abbreviations.
        ''' </summary>
        Public Function GetSettingValueByPolicyIDImageAndVersion(request As GetSettingValueByPolicyIDImageAndVersion.Request) As GetSettingValueByPolicyIDImageAndVersion.Response Implements IDetailSettingsService.GetSettingValueByPolicyIDImageAndVersion
            Return Execute(Of GetSettingValueByPolicyIDImageAndVersion.Request, GetSettingValueByPolicyIDImageAndVersion.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGetSettingValueByPolicyIDImageAndVersion(request As GetSettingValueByPolicyIDImageAndVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginGetSettingValueByPolicyIDImageAndVersion
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGetSettingValueByPolicyIDImageAndVersion(e As IAsyncResult) As GetSettingValueByPolicyIDImageAndVersion.Response Implements IDetailSettingsService.EndGetSettingValueByPolicyIDImageAndVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the name "IsValidSetting"; any validity result comes back inside the
        ''' Response object, because this method computes nothing itself.
        ''' </summary>
        Public Function IsValidSetting(request As IsValidSetting.Request) As IsValidSetting.Response Implements IDetailSettingsService.IsValidSetting
            Return Execute(Of IsValidSetting.Request, IsValidSetting.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginIsValidSetting(request As IsValidSetting.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginIsValidSetting
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndIsValidSetting(e As IAsyncResult) As IsValidSetting.Response Implements IDetailSettingsService.EndIsValidSetting
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards with the name "SettingRetrieveByID"; as with the other wrappers, any exception
        ''' raised inside Execute propagates to the caller unchanged, since nothing here catches it.
        ''' </summary>
        Public Function SettingRetrieveByID(request As SettingRetrieveByID.Request) As SettingRetrieveByID.Response Implements IDetailSettingsService.SettingRetrieveByID
            Return Execute(Of SettingRetrieveByID.Request, SettingRetrieveByID.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Throws NotImplementedException whatever callback or state object is passed, so the
        ''' callback is never invoked.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginSettingRetrieveByID(request As SettingRetrieveByID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IDetailSettingsService.BeginSettingRetrieveByID
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Kept only so the interface is fully implemented; calling it always throws.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndSettingRetrieveByID(e As IAsyncResult) As SettingRetrieveByID.Response Implements IDetailSettingsService.EndSettingRetrieveByID
            Throw New NotImplementedException()
        End Function

#End Region

    End Class

End Namespace
