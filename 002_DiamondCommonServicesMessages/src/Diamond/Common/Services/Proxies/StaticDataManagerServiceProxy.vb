Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.StaticDataManager

Namespace Global.Diamond.Common.Services.Proxies
''' <summary>
''' Client-side proxy for IStaticDataManagerService. Every synchronous operation hands its request
''' to the base Execute helper, together with its own method name, and returns whatever response
''' comes back. This class adds no validation, caching or error handling of its own, so null
''' requests and failures reach Execute exactly as the caller passed them.
''' </summary>
Public Class StaticDataManagerServiceProxy
    Inherits ProxyBase
    Implements IStaticDataManagerService

#Region "                      Constructors"

    ''' <summary>
    ''' Adds nothing to ProxyBase construction. Any setup the proxy needs lives in the base class.
    ''' </summary>
    Sub New()
        ' The explicit call has to be the first statement of the constructor. It needs ProxyBase
        ' to expose a parameterless constructor that this class can reach, and construction fails
        ' to compile if ProxyBase ever drops one.
        MyBase.New()
    End Sub

#End Region

#Region "                      IStaticDataManager Members"

#Region "                      WakeUp"

    ''' <summary>
    ''' Declared Overloads, as are ClearSubmitData, ClearSystemData and ClearVersionData. In VB this
    ''' keeps a same-named base member visible instead of hiding it by name. Dropping the keyword
    ''' would change which overloads callers can see if ProxyBase ever declares one.
    ''' </summary>
    Public Overloads Function WakeUp(request As WakeUp.Request) As WakeUp.Response Implements IStaticDataManagerService.WakeUp
        ' The operation name comes from reflection on this method, so the string Execute receives
        ' is "WakeUp". Renaming the method silently changes that string, and the same holds for
        ' every sibling below. The two type arguments must stay the Request/Response pair of the
        ' same operation.
        Return Execute(Of WakeUp.Request, WakeUp.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never only hides this member from IntelliSense listings. It still
    ''' compiles, is still callable, and is still required to satisfy the interface. Every Begin/End
    ''' member in this class carries the same attribute.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginWakeUp(request As WakeUp.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginWakeUp
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The End member's parameter e is typed IAsyncResult. The interface fixes that type, so
    ''' renaming e here is harmless but changing its type breaks the Implements clause.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndWakeUp(e As IAsyncResult) As WakeUp.Response Implements IStaticDataManagerService.EndWakeUp
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Overrides the base hook that receives an operation name. The service key, assembly and type
    ''' strings are literals that never depend on methodName. As a result, every operation of this
    ''' proxy resolves against the same service type, whichever method triggered the call.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(methodName As String) As Object
        ' Renaming or moving the service type, or its assembly, means updating these literals by
        ' hand, because no compile-time reference ties them together. The Type array is always
        ' empty, and methodName is forwarded unchanged.
        Return GetBusinessObjectInternal(Of IStaticDataManagerService)("StaticDataManagerService", "Diamond.Services", "Diamond.Services.StaticDataManagerService", methodName, New Type() {})
    End Function


#End Region

#Region "                      ClearSubmitData"

    ''' <summary>
    ''' Execute receives "ClearSubmitData". The Overloads keyword here has the same effect as on
    ''' WakeUp.
    ''' </summary>
    Public Overloads Function ClearSubmitData(request As ClearSubmitData.Request) As ClearSubmitData.Response Implements IStaticDataManagerService.ClearSubmitData
        ' GetCurrentMethod reports the name of this class member, not the interface member named
        ' in the Implements clause. If the Implements target changed while the method kept this
        ' name, Execute would still receive "ClearSubmitData". The type arguments fix the result
        ' as ClearSubmitData.Response, so no cast is needed before returning it.
        Return Execute(Of ClearSubmitData.Request, ClearSubmitData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The trailing underscore is a line continuation. It joins the attribute to the declaration
    ''' below, and without it the attribute would stand alone and fail to compile.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearSubmitData(request As ClearSubmitData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearSubmitData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearSubmitData(e As IAsyncResult) As ClearSubmitData.Response Implements IStaticDataManagerService.EndClearSubmitData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearUIConfigData"

    ''' <summary>
    ''' Execute receives "ClearUIConfigData". Unlike the submit and system clears, this one is not
    ''' marked Overloads, which matters only if the base class has a member of this name.
    ''' </summary>
    Public Function ClearUIConfigData(request As ClearUIConfigData.Request) As ClearUIConfigData.Response Implements IStaticDataManagerService.ClearUIConfigData
        ' The operation string is computed at run time, not written as a literal. A text search
        ' for "ClearUIConfigData" in quotes finds nothing in this class, so trace the string
        ' through the method name.
        Return Execute(Of ClearUIConfigData.Request, ClearUIConfigData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The state parameter is written [object] because Object is a reserved word in VB. The
    ''' brackets make it an ordinary parameter name and leave the type, also Object, unchanged.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearUIConfigData(request As ClearUIConfigData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearUIConfigData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearUIConfigData(e As IAsyncResult) As ClearUIConfigData.Response Implements IStaticDataManagerService.EndClearUIConfigData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearSystemData"

    ''' <summary>
    ''' Execute receives "ClearSystemData". It is marked Overloads like WakeUp, so any same-named
    ''' base member stays visible.
    ''' </summary>
    Public Overloads Function ClearSystemData(request As ClearSystemData.Request) As ClearSystemData.Response Implements IStaticDataManagerService.ClearSystemData
        ' Overloads on the declaration has no effect on this string. MethodBase.Name is the bare
        ' identifier, without modifiers or a parameter list, so Execute receives exactly
        ' "ClearSystemData" either way.
        Return Execute(Of ClearSystemData.Request, ClearSystemData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The Implements clause binds this member by name to
    ''' IStaticDataManagerService.BeginClearSystemData. Every Begin and End member in this class
    ''' names its interface counterpart the same way, so each must keep a signature that matches the
    ''' interface.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearSystemData(request As ClearSystemData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearSystemData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearSystemData(e As IAsyncResult) As ClearSystemData.Response Implements IStaticDataManagerService.EndClearSystemData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearVersionData"

    ''' <summary>
    ''' Execute receives "ClearVersionData". It is marked Overloads like WakeUp.
    ''' </summary>
    Public Overloads Function ClearVersionData(request As ClearVersionData.Request) As ClearVersionData.Response Implements IStaticDataManagerService.ClearVersionData
        ' Both type arguments are given explicitly. TRequest could be inferred from request, but
        ' TResponse appears only in the return type, and VB infers either all type arguments of a
        ' call or none.
        Return Execute(Of ClearVersionData.Request, ClearVersionData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The attribute is written in full with its namespace, System.ComponentModel. This file
    ''' imports only the three Diamond namespaces, so the short form would need another Imports
    ''' line.
    ''' </summary>
    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearVersionData(request As ClearVersionData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearVersionData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearVersionData(e As IAsyncResult) As ClearVersionData.Response Implements IStaticDataManagerService.EndClearVersionData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearUICoverageData"

    ''' <summary>
    ''' Execute receives "ClearUICoverageData". Its Request/Response pair is distinct from the
    ''' GetUICoverageData pair, and mixing the two would change what is forwarded.
    ''' </summary>
    Public Function ClearUICoverageData(request As ClearUICoverageData.Request) As ClearUICoverageData.Response Implements IStaticDataManagerService.ClearUICoverageData
        ' The name is looked up through reflection afresh on every call. That adds one
        ' GetCurrentMethod lookup per ClearUICoverageData call, on top of whatever Execute does.
        Return Execute(Of ClearUICoverageData.Request, ClearUICoverageData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearUICoverageData(request As ClearUICoverageData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearUICoverageData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearUICoverageData(e As IAsyncResult) As ClearUICoverageData.Response Implements IStaticDataManagerService.EndClearUICoverageData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      GetSubmitData"

    ''' <summary>
    ''' Execute receives "GetSubmitData". This is the read counterpart of ClearSubmitData, and the
    ''' proxy applies no ordering between the two.
    ''' </summary>
    Public Function GetSubmitData(request As GetSubmitData.Request) As GetSubmitData.Response Implements IStaticDataManagerService.GetSubmitData
        ' There is no Try block here. Any exception thrown while evaluating GetCurrentMethod or
        ' inside Execute leaves this function unchanged and reaches the caller of GetSubmitData.
        Return Execute(Of GetSubmitData.Request, GetSubmitData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSubmitData(request As GetSubmitData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSubmitData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSubmitData(e As IAsyncResult) As GetSubmitData.Response Implements IStaticDataManagerService.EndGetSubmitData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      GetUIConfigData"

    ''' <summary>
    ''' Execute receives "GetUIConfigData". The proxy returns the response exactly as Execute
    ''' produces it.
    ''' </summary>
    Public Function GetUIConfigData(request As GetUIConfigData.Request) As GetUIConfigData.Response Implements IStaticDataManagerService.GetUIConfigData
        ' VB identifiers are case-insensitive, so a caller may write getuiconfigdata and still
        ' compile. Reflection reports the declared casing, so Execute always receives
        ' "GetUIConfigData", with "UI" in capitals, whatever casing the caller used.
        Return Execute(Of GetUIConfigData.Request, GetUIConfigData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUIConfigData(request As GetUIConfigData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetUIConfigData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetUIConfigData(e As IAsyncResult) As GetUIConfigData.Response Implements IStaticDataManagerService.EndGetUIConfigData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      GetSystemData"

    ''' <summary>
    ''' Execute receives "GetSystemData". The tabular variant, GetSystemDataTable, is a separate
    ''' operation with its own message types.
    ''' </summary>
    Public Function GetSystemData(request As GetSystemData.Request) As GetSystemData.Response Implements IStaticDataManagerService.GetSystemData
        ' The string goes out as "GetSystemData". The table operation further down sends
        ' "GetSystemDataTable", so the two differ only by a suffix, and an equality match on the
        ' name keeps them apart.
        Return Execute(Of GetSystemData.Request, GetSystemData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSystemData(request As GetSystemData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSystemData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSystemData(e As IAsyncResult) As GetSystemData.Response Implements IStaticDataManagerService.EndGetSystemData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      GetVersionData"

    ''' <summary>
    ''' Execute receives "GetVersionData". The tabular variant, GetVersionDataTable, is a separate
    ''' operation with its own message types.
    ''' </summary>
    Public Function GetVersionData(request As GetVersionData.Request) As GetVersionData.Response Implements IStaticDataManagerService.GetVersionData
        ' A call made through an IStaticDataManagerService reference reaches this function through
        ' the Implements clause. It sends the same "GetVersionData" string as a direct call on the
        ' proxy, because the name comes from this method either way.
        Return Execute(Of GetVersionData.Request, GetVersionData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetVersionData(request As GetVersionData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetVersionData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetVersionData(e As IAsyncResult) As GetVersionData.Response Implements IStaticDataManagerService.EndGetVersionData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      GetUICoverageData"

    ''' <summary>
    ''' Execute receives "GetUICoverageData".
    ''' </summary>
    Public Function GetUICoverageData(request As GetUICoverageData.Request) As GetUICoverageData.Response Implements IStaticDataManagerService.GetUICoverageData
        ' Execute receives the same request reference the caller holds. Nothing on this line wraps
        ' or replaces the object before handing it on.
        Return Execute(Of GetUICoverageData.Request, GetUICoverageData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUICoverageData(request As GetUICoverageData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetUICoverageData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetUICoverageData(e As IAsyncResult) As GetUICoverageData.Response Implements IStaticDataManagerService.EndGetUICoverageData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      LoadResolverConfig"

    ''' <summary>
    ''' Execute receives "LoadResolverConfig". It is forwarded like every other operation, with no
    ''' local state kept between this call and ResolveXML.
    ''' </summary>
    Public Function LoadResolverConfig(request As LoadResolverConfig.Request) As LoadResolverConfig.Response Implements IStaticDataManagerService.LoadResolverConfig
        ' The class declares no Execute of its own, so this call binds to the generic Execute
        ' inherited from ProxyBase. No local member sits between this line and the base helper.
        Return Execute(Of LoadResolverConfig.Request, LoadResolverConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadResolverConfig(request As LoadResolverConfig.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadResolverConfig
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadResolverConfig(e As IAsyncResult) As LoadResolverConfig.Response Implements IStaticDataManagerService.EndLoadResolverConfig
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ResolveXML"

    ''' <summary>
    ''' Execute receives "ResolveXML". Note the upper-case "XML" in the name. Any lookup keyed by
    ''' this string has to match that spelling exactly.
    ''' </summary>
    Public Function ResolveXML(request As ResolveXML.Request) As ResolveXML.Response Implements IStaticDataManagerService.ResolveXML
        ' Only the name and the request reach Execute. If overloads of ResolveXML with different
        ' Request types were ever added, each would send the same "ResolveXML" string, and the
        ' type arguments would be the only thing telling them apart.
        Return Execute(Of ResolveXML.Request, ResolveXML.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginResolveXML(request As ResolveXML.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginResolveXML
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndResolveXML(e As IAsyncResult) As ResolveXML.Response Implements IStaticDataManagerService.EndResolveXML
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearDataFromAllManagers"

    ''' <summary>
    ''' Execute receives "ClearDataFromAllManagers". The proxy does not call the individual Clear
    ''' methods itself; it sends this one operation name.
    ''' </summary>
    Public Function ClearDataFromAllManagers(request As ClearDataFromAllManagers.Request) As ClearDataFromAllManagers.Response Implements IStaticDataManagerService.ClearDataFromAllManagers
        ' This is a single Execute call. It either returns one ClearDataFromAllManagers.Response
        ' or lets one exception propagate, and there is no sequence of separate clears at this
        ' level to stop part way through.
        Return Execute(Of ClearDataFromAllManagers.Request, ClearDataFromAllManagers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearDataFromAllManagers(request As ClearDataFromAllManagers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearDataFromAllManagers
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearDataFromAllManagers(e As IAsyncResult) As ClearDataFromAllManagers.Response Implements IStaticDataManagerService.EndClearDataFromAllManagers
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearSystemSettingsData"
    ''' <summary>
    ''' Execute receives "ClearSystemSettingsData".
    ''' </summary>
    Public Function ClearSystemSettingsData(request As ClearSystemSettingsData.Request) As ClearSystemSettingsData.Response Implements IStaticDataManagerService.ClearSystemSettingsData
        ' ClearSystemData and ClearSystemSettingsData are separate operations. Execute receives
        ' "ClearSystemSettingsData" from this one, and calling it does not invoke ClearSystemData
        ' in this class.
        Return Execute(Of ClearSystemSettingsData.Request, ClearSystemSettingsData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearSystemSettingsData(request As ClearSystemSettingsData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearSystemSettingsData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearSystemSettingsData(e As IAsyncResult) As ClearSystemSettingsData.Response Implements IStaticDataManagerService.EndClearSystemSettingsData
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetSystemSettingsData"

    ''' <summary>
    ''' Execute receives "GetSystemSettingsData". GetSystemSettingString is a separate operation
    ''' with its own message types.
    ''' </summary>
    Public Function GetSystemSettingsData(request As GetSystemSettingsData.Request) As GetSystemSettingsData.Response Implements IStaticDataManagerService.GetSystemSettingsData
        ' The plural "Settings" carries into the string. GetSystemSettingString uses the singular
        ' "Setting", so the two names differ by more than their ending.
        Return Execute(Of GetSystemSettingsData.Request, GetSystemSettingsData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSystemSettingsData(request As GetSystemSettingsData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSystemSettingsData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSystemSettingsData(e As IAsyncResult) As GetSystemSettingsData.Response Implements IStaticDataManagerService.EndGetSystemSettingsData
        Throw New NotImplementedException()
    End Function

#End Region

#Region "                      ClearContactManagementData"
    ''' <summary>
    ''' Execute receives "ClearContactManagementData".
    ''' </summary>
    Public Function ClearContactManagementData(request As ClearContactManagementData.Request) As ClearContactManagementData.Response Implements IStaticDataManagerService.ClearContactManagementData
        ' Clear and Get for contact management go out as two unrelated names. The proxy keeps no
        ' flag between them, so a Get sent after this call travels exactly as one sent before it.
        Return Execute(Of ClearContactManagementData.Request, ClearContactManagementData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginClearContactManagementData(request As ClearContactManagementData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginClearContactManagementData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndClearContactManagementData(e As IAsyncResult) As ClearContactManagementData.Response Implements IStaticDataManagerService.EndClearContactManagementData
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetContactManagementData"
    ''' <summary>
    ''' Execute receives "GetContactManagementData".
    ''' </summary>
    Public Function GetContactManagementData(request As GetContactManagementData.Request) As GetContactManagementData.Response Implements IStaticDataManagerService.GetContactManagementData
        ' The declared return type and the TResponse argument name the same type,
        ' GetContactManagementData.Response. Execute's result is therefore returned with no
        ' conversion step.
        Return Execute(Of GetContactManagementData.Request, GetContactManagementData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetContactManagementData(request As GetContactManagementData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetContactManagementData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetContactManagementData(e As IAsyncResult) As GetContactManagementData.Response Implements IStaticDataManagerService.EndGetContactManagementData
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      SupportLoadClaimPersonnel"
    ''' <summary>
    ''' Execute receives "SupportLoadClaimPersonnel".
    ''' </summary>
    Public Function SupportLoadClaimPersonnel(request As SupportLoadClaimPersonnel.Request) As SupportLoadClaimPersonnel.Response Implements IStaticDataManagerService.SupportLoadClaimPersonnel
        ' Unlike most operations here, this name does not start with Get, Load, Save, Clear,
        ' Delete or Validate. The proxy never inspects names by prefix, so the difference has no
        ' effect on how the call is forwarded.
        Return Execute(Of SupportLoadClaimPersonnel.Request, SupportLoadClaimPersonnel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSupportLoadClaimPersonnel(request As SupportLoadClaimPersonnel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginSupportLoadClaimPersonnel
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSupportLoadClaimPersonnel(e As IAsyncResult) As SupportLoadClaimPersonnel.Response Implements IStaticDataManagerService.EndSupportLoadClaimPersonnel
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetSystemDataTable"
    ''' <summary>
    ''' Execute receives "GetSystemDataTable".
    ''' </summary>
    Public Function GetSystemDataTable(request As GetSystemDataTable.Request) As GetSystemDataTable.Response Implements IStaticDataManagerService.GetSystemDataTable
        ' The string "GetSystemDataTable" matches the name of the container that holds its Request
        ' and Response. Every forwarding line in this class keeps that pairing, with the method
        ' name, the message container and the string all the same.
        Return Execute(Of GetSystemDataTable.Request, GetSystemDataTable.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSystemDataTable(request As GetSystemDataTable.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSystemDataTable
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSystemDataTable(e As IAsyncResult) As GetSystemDataTable.Response Implements IStaticDataManagerService.EndGetSystemDataTable
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetVersionDataTable"
    ''' <summary>
    ''' Execute receives "GetVersionDataTable".
    ''' </summary>
    Public Function GetVersionDataTable(request As GetVersionDataTable.Request) As GetVersionDataTable.Response Implements IStaticDataManagerService.GetVersionDataTable
        ' This forward passes Execute only the request and the name, like the other table
        ' operations. Any choice of which table to return has to travel inside
        ' GetVersionDataTable.Request.
        Return Execute(Of GetVersionDataTable.Request, GetVersionDataTable.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetVersionDataTable(request As GetVersionDataTable.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetVersionDataTable
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetVersionDataTable(e As IAsyncResult) As GetVersionDataTable.Response Implements IStaticDataManagerService.EndGetVersionDataTable
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetSystemDataTableNames"
    ''' <summary>
    ''' Execute receives "GetSystemDataTableNames".
    ''' </summary>
    Public Function GetSystemDataTableNames(request As GetSystemDataTableNames.Request) As GetSystemDataTableNames.Response Implements IStaticDataManagerService.GetSystemDataTableNames
        ' The string "GetSystemDataTableNames" begins with "GetSystemDataTable" and so also with
        ' "GetSystemData". Three operation names in this class share that leading text, so a
        ' lookup that matched on prefixes would treat them alike.
        Return Execute(Of GetSystemDataTableNames.Request, GetSystemDataTableNames.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSystemDataTableNames(request As GetSystemDataTableNames.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSystemDataTableNames
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSystemDataTableNames(e As IAsyncResult) As GetSystemDataTableNames.Response Implements IStaticDataManagerService.EndGetSystemDataTableNames
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      GetSystemSettingString"
    ''' <summary>
    ''' Execute receives "GetSystemSettingString".
    ''' </summary>
    Public Function GetSystemSettingString(request As GetSystemSettingString.Request) As GetSystemSettingString.Response Implements IStaticDataManagerService.GetSystemSettingString
        ' The request is the only input besides the name. A caller choosing which setting string
        ' to read has to put that choice inside GetSystemSettingString.Request, because the proxy
        ' adds no key of its own.
        Return Execute(Of GetSystemSettingString.Request, GetSystemSettingString.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetSystemSettingString(request As GetSystemSettingString.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetSystemSettingString
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetSystemSettingString(e As IAsyncResult) As GetSystemSettingString.Response Implements IStaticDataManagerService.EndGetSystemSettingString
        Throw New NotImplementedException()
    End Function
#End Region


#Region "                      GetInterfaceSettings"
    ''' <summary>
    ''' Execute receives "GetInterfaceSettings".
    ''' </summary>
    Public Function GetInterfaceSettings(request As GetInterfaceSettings.Request) As GetInterfaceSettings.Response Implements IStaticDataManagerService.GetInterfaceSettings
        ' The proxy does not combine this read with LoadInterfaceEnvironments or
        ' LoadInterfaceConfigs. Each interface-related operation below makes its own separate pass
        ' through Execute.
        Return Execute(Of GetInterfaceSettings.Request, GetInterfaceSettings.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetInterfaceSettings(request As GetInterfaceSettings.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginGetInterfaceSettings
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndGetInterfaceSettings(e As IAsyncResult) As GetInterfaceSettings.Response Implements IStaticDataManagerService.EndGetInterfaceSettings
        Throw New NotImplementedException()
    End Function
#End Region


#Region "                      LoadInterfaceEnvironments"
    ''' <summary>
    ''' Execute receives "LoadInterfaceEnvironments", in the plural. Save and Delete below take a
    ''' single environment.
    ''' </summary>
    Public Function LoadInterfaceEnvironments(request As LoadInterfaceEnvironments.Request) As LoadInterfaceEnvironments.Response Implements IStaticDataManagerService.LoadInterfaceEnvironments
        ' The plural method name gives the plural string. "LoadInterfaceEnvironments" and
        ' "SaveInterfaceEnvironment" differ by the trailing "s" as well as the verb.
        Return Execute(Of LoadInterfaceEnvironments.Request, LoadInterfaceEnvironments.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadInterfaceEnvironments(request As LoadInterfaceEnvironments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceEnvironments
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadInterfaceEnvironments(e As IAsyncResult) As LoadInterfaceEnvironments.Response Implements IStaticDataManagerService.EndLoadInterfaceEnvironments
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      SaveInterfaceEnvironment"
    ''' <summary>
    ''' Execute receives "SaveInterfaceEnvironment", in the singular. The proxy forwards the request
    ''' unchanged, so any check for an empty or duplicate environment happens beyond this class.
    ''' </summary>
    Public Function SaveInterfaceEnvironment(request As SaveInterfaceEnvironment.Request) As SaveInterfaceEnvironment.Response Implements IStaticDataManagerService.SaveInterfaceEnvironment
        ' The proxy adds no response handling. Whether the save succeeded can be read only from
        ' the SaveInterfaceEnvironment.Response that Execute returns, or from an exception that
        ' passes through this line.
        Return Execute(Of SaveInterfaceEnvironment.Request, SaveInterfaceEnvironment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveInterfaceEnvironment(request As SaveInterfaceEnvironment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginSaveInterfaceEnvironment
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveInterfaceEnvironment(e As IAsyncResult) As SaveInterfaceEnvironment.Response Implements IStaticDataManagerService.EndSaveInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      DeleteInterfaceEnvironment"
    ''' <summary>
    ''' Execute receives "DeleteInterfaceEnvironment". No local cache is touched here, so
    ''' environment lists already loaded by a caller are not refreshed by this call.
    ''' </summary>
    Public Function DeleteInterfaceEnvironment(request As DeleteInterfaceEnvironment.Request) As DeleteInterfaceEnvironment.Response Implements IStaticDataManagerService.DeleteInterfaceEnvironment
        ' Loading, saving and deleting an environment are three independent calls. The proxy
        ' enforces no order between them, so deleting before any load goes through Execute the
        ' same way.
        Return Execute(Of DeleteInterfaceEnvironment.Request, DeleteInterfaceEnvironment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteInterfaceEnvironment(request As DeleteInterfaceEnvironment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginDeleteInterfaceEnvironment
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteInterfaceEnvironment(e As IAsyncResult) As DeleteInterfaceEnvironment.Response Implements IStaticDataManagerService.EndDeleteInterfaceEnvironment
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      LoadInterfaceConfig"
    ''' <summary>
    ''' The region title is singular, but the method name is plural, so Execute receives
    ''' "LoadInterfaceConfigs". The string follows the method name, never the region title.
    ''' </summary>
    Public Function LoadInterfaceConfigs(request As LoadInterfaceConfigs.Request) As LoadInterfaceConfigs.Response Implements IStaticDataManagerService.LoadInterfaceConfigs
        ' The region label says LoadInterfaceConfig, but the Request, Response and method names
        ' all use LoadInterfaceConfigs. The type arguments therefore name the plural container,
        ' and the singular name matches nothing here.
        Return Execute(Of LoadInterfaceConfigs.Request, LoadInterfaceConfigs.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadInterfaceConfigs(request As LoadInterfaceConfigs.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceConfigs
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadInterfaceConfigs(e As IAsyncResult) As LoadInterfaceConfigs.Response Implements IStaticDataManagerService.EndLoadInterfaceConfigs
        Throw New NotImplementedException()
    End Function
#End Region


#Region "                      LoadInterfaceConfigSettingsInfo"
    ''' <summary>
    ''' Execute receives "LoadInterfaceConfigSettingsInfo".
    ''' </summary>
    Public Function LoadInterfaceConfigSettingsInfo(request As LoadInterfaceConfigSettingsInfo.Request) As LoadInterfaceConfigSettingsInfo.Response Implements IStaticDataManagerService.LoadInterfaceConfigSettingsInfo
        ' "LoadInterfaceConfigSettingsInfo" is a separate name from "LoadInterfaceConfigs".
        ' Loading configurations does not also load their settings information through this proxy;
        ' each needs its own call.
        Return Execute(Of LoadInterfaceConfigSettingsInfo.Request, LoadInterfaceConfigSettingsInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadInterfaceConfigSettingsInfo(request As LoadInterfaceConfigSettingsInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadInterfaceConfigSettingsInfo
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadInterfaceConfigSettingsInfo(e As IAsyncResult) As LoadInterfaceConfigSettingsInfo.Response Implements IStaticDataManagerService.EndLoadInterfaceConfigSettingsInfo
        Throw New NotImplementedException()
    End Function
#End Region


#Region "                      SaveInterfaceConfig"
    ''' <summary>
    ''' Execute receives "SaveInterfaceConfig", in the singular.
    ''' </summary>
    Public Function SaveInterfaceConfig(request As SaveInterfaceConfig.Request) As SaveInterfaceConfig.Response Implements IStaticDataManagerService.SaveInterfaceConfig
        ' Save takes the singular form "SaveInterfaceConfig", while the matching load is plural.
        ' Code that builds these strings from a shared stem would get one of the two wrong.
        Return Execute(Of SaveInterfaceConfig.Request, SaveInterfaceConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveInterfaceConfig(request As SaveInterfaceConfig.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginSaveInterfaceConfig
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveInterfaceConfig(e As IAsyncResult) As SaveInterfaceConfig.Response Implements IStaticDataManagerService.EndSaveInterfaceConfig
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      DeleteInterfaceConfig"
    ''' <summary>
    ''' Execute receives "DeleteInterfaceConfig". Configurations already loaded by a caller are not
    ''' refreshed by this call.
    ''' </summary>
    Public Function DeleteInterfaceConfig(request As DeleteInterfaceConfig.Request) As DeleteInterfaceConfig.Response Implements IStaticDataManagerService.DeleteInterfaceConfig
        ' The request passes straight through. Any check on what is being deleted lives beyond
        ' this class, and this line adds no confirmation or guard of its own.
        Return Execute(Of DeleteInterfaceConfig.Request, DeleteInterfaceConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDeleteInterfaceConfig(request As DeleteInterfaceConfig.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginDeleteInterfaceConfig
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndDeleteInterfaceConfig(e As IAsyncResult) As DeleteInterfaceConfig.Response Implements IStaticDataManagerService.EndDeleteInterfaceConfig
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      LoadVersionConfiguration"
    ''' <summary>
    ''' Execute receives "LoadVersionConfiguration", with the full word "Configuration". The next
    ''' two operations use the short form "Config", so the strings differ in form, not just in
    ''' meaning.
    ''' </summary>
    Public Function LoadVersionConfiguration(request As LoadVersionConfiguration.Request) As LoadVersionConfiguration.Response Implements IStaticDataManagerService.LoadVersionConfiguration
        ' Execute receives "LoadVersionConfiguration". The type arguments use the same full
        ' spelling, LoadVersionConfiguration.Request and .Response, and not the shorter "Config"
        ' form.
        Return Execute(Of LoadVersionConfiguration.Request, LoadVersionConfiguration.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadVersionConfiguration(request As LoadVersionConfiguration.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadVersionConfiguration
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadVersionConfiguration(e As IAsyncResult) As LoadVersionConfiguration.Response Implements IStaticDataManagerService.EndLoadVersionConfiguration
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      LoadSelectedVersionConfig"
    ''' <summary>
    ''' Execute receives "LoadSelectedVersionConfig".
    ''' </summary>
    Public Function LoadSelectedVersionConfig(request As LoadSelectedVersionConfig.Request) As LoadSelectedVersionConfig.Response Implements IStaticDataManagerService.LoadSelectedVersionConfig
        ' This load is separate from LoadVersionConfiguration above. The proxy does not chain the
        ' two, so whatever selection the request carries is the caller's to supply.
        Return Execute(Of LoadSelectedVersionConfig.Request, LoadSelectedVersionConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadSelectedVersionConfig(request As LoadSelectedVersionConfig.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginLoadSelectedVersionConfig
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndLoadSelectedVersionConfig(e As IAsyncResult) As LoadSelectedVersionConfig.Response Implements IStaticDataManagerService.EndLoadSelectedVersionConfig
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      SaveSelectedItemsForVersionConfig"
    ''' <summary>
    ''' Execute receives "SaveSelectedItemsForVersionConfig". The proxy does not run
    ''' ValidateVersionConfiguration first; callers that need validation must call it themselves.
    ''' </summary>
    Public Function SaveSelectedItemsForVersionConfig(request As SaveSelectedItemsForVersionConfig.Request) As SaveSelectedItemsForVersionConfig.Response Implements IStaticDataManagerService.SaveSelectedItemsForVersionConfig
        ' The whole selection travels in one request and one Execute call. An empty or duplicated
        ' selection reaches Execute just as the caller built it.
        Return Execute(Of SaveSelectedItemsForVersionConfig.Request, SaveSelectedItemsForVersionConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginSaveSelectedItemsForVersionConfig(request As SaveSelectedItemsForVersionConfig.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginSaveSelectedItemsForVersionConfig
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndSaveSelectedItemsForVersionConfig(e As IAsyncResult) As SaveSelectedItemsForVersionConfig.Response Implements IStaticDataManagerService.EndSaveSelectedItemsForVersionConfig
        Throw New NotImplementedException()
    End Function
#End Region

#Region "                      ValidateVersionConfiguration"
    ''' <summary>
    ''' Execute receives "ValidateVersionConfiguration". Any validation result comes back only
    ''' inside the response, because the proxy inspects nothing.
    ''' </summary>
    Public Function ValidateVersionConfiguration(request As ValidateVersionConfiguration.Request) As ValidateVersionConfiguration.Response Implements IStaticDataManagerService.ValidateVersionConfiguration
        ' This validation runs only when called directly. SaveSelectedItemsForVersionConfig above
        ' does not call it, and the response is returned unread, so the caller must inspect it.
        Return Execute(Of ValidateVersionConfiguration.Request, ValidateVersionConfiguration.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginValidateVersionConfiguration(request As ValidateVersionConfiguration.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IStaticDataManagerService.BeginValidateVersionConfiguration
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsableAttribute(System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function EndValidateVersionConfiguration(e As IAsyncResult) As ValidateVersionConfiguration.Response Implements IStaticDataManagerService.EndValidateVersionConfiguration
        Throw New NotImplementedException()
    End Function
#End Region

#End Region

End Class
End Namespace
