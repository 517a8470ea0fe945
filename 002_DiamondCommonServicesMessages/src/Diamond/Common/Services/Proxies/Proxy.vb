' Builds, at run time, a class that implements a service interface and routes each call either to
' a WCF endpoint or to a local business object. Create emits a type deriving from Proxy(Of T).
' Each synchronous and Begin method of that type does four things: it asks Service for a target,
' copies the security tokens held on ProxyBase onto the request, calls the interface method and
' closes the channel. The target is a fresh channel from a cached ChannelFactory when
' ProxyUtility.UseWCF is set, otherwise a transparent proxy from a cached TransparentProxyFactory.
' Begin/End pairs keep their channel open between the two calls in a per-instance map keyed by
' IAsyncResult, filled through BeginCallback and emptied by the End method or by Dispose. Each
' cache has its own lock, and every catch block hands the error to ExceptionManagement, which
' decides whether it is rethrown wrapped or swallowed with Nothing returned.
Option Explicit On
Option Strict On

Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.Runtime.Remoting.Proxies
Imports System.Reflection.Emit
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Utility
Imports System.Reflection
Imports System.Web

Namespace Global.Diamond.Common.Services.Proxies


    ''' <summary>
    ''' Proxy exposes both WCF service and business object
    ''' using without forcing the need to create two different 
    ''' classes.
    ''' </summary>
    Public Class Proxy(Of serviceType As IServiceBaseWithIDisposable)
        Implements IDisposable

        ''' <summary>
        ''' Shared fields of a generic class exist once per closed type, so each of these caches
        ''' belongs to one service interface and holds entries only under that interface's keys.
        ''' </summary>
        Private Shared m_ChannelFactoryCache As New Dictionary(Of String, ChannelFactory)
        ''' <summary>
        ''' Held by GetChannel for the whole of channel creation, not only for cache updates, so no
        ''' other thread sees the shared factory while its address is temporarily rewritten.
        ''' </summary>
        Private Shared m_ChannelFactoryCacheLock As New Object

        ''' <summary>
        ''' Factories used when WCF is off, keyed by EndpointName; they are stored as the
        ''' non-generic base type and cast back on read.
        ''' </summary>
        Private Shared m_TransparentProxyFactoryCache As New Dictionary(Of String, TransparentProxyFactory)
        Private Shared m_TransparentProxyFactoryCacheLock As New Object

        ''' <summary>
        ''' Emitted proxy types keyed by the interface's short name; a type is built once per key
        ''' and then reused by every Create call.
        ''' </summary>
        Private Shared m_ProxyTypeCache As New Dictionary(Of String, Type)
        Private Shared m_ProxyTypeCacheLock As New Object

        ''' <summary>
        ''' Open channels of Begin calls whose End has not run yet, keyed by the IAsyncResult the
        ''' Begin returned; unlike the caches above, this map belongs to one instance.
        ''' </summary>
        Private m_Channels As Dictionary(Of IAsyncResult, serviceType)
        ' A Begin call's callback stores its channel on another thread, so the map is reached
        ' under this lock.
        Private ReadOnly m_ChannelsLock As New Object
        ''' <summary>
        ''' Created on first use, and again after Dispose has set the field to Nothing.
        ''' </summary>
        Private ReadOnly Property Channels() As Dictionary(Of IAsyncResult, serviceType)
            Get
                If m_Channels Is Nothing Then
                    m_Channels = New Dictionary(Of IAsyncResult, serviceType)()
                End If

                Return m_Channels
            End Get
        End Property

        ''' <summary>
        ''' Policy name passed to ExceptionManagement.HandleException. In every catch block here, a
        ''' True result rethrows the error wrapped in a new Exception with the same message, and a
        ''' False result swallows it.
        ''' </summary>
        Protected Const DiamondCommonExceptionPolicy As String = "Diamond Common Exception Policy"

        Private m_EndpointName As String = String.Empty
        Protected ReadOnly Property EndpointName() As String
            Get
                Try
                    ' An empty string marks the value as not yet computed.
                    If m_EndpointName = String.Empty Then
                        m_EndpointName = GetType(serviceType).Name
                        If m_EndpointName.StartsWith("I") Then
                            m_EndpointName = m_EndpointName.Remove(0, "I".Length)
                        End If
                    End If
                Catch ex As Exception
                    If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                        Throw New Exception(ex.Message, ex)
                    End If
                End Try

                Return m_EndpointName
            End Get
        End Property

        ''' <summary>
        ''' Keeps one token pair on ProxyBase between calls. A token on the request replaces the
        ''' stored one; when neither exists, one is built from the request. The trusted token is an
        ''' X509-signed form of the token and is rebuilt whenever it is missing.
        ''' </summary>
        Protected Sub ManageSecurityToken(ByVal request As RequestBase)
            If request.DiamondSecurityToken IsNot Nothing Then
                ProxyBase.DiamondSecurityToken = request.DiamondSecurityToken
            End If

            If ProxyBase.DiamondSecurityToken Is Nothing Then
                Dim newToken As DiamondSecurityToken = ProxyUtility.CreateDiamondSecurityToken(request)

                If newToken IsNot Nothing Then
                    ProxyBase.DiamondSecurityToken = newToken
                    ' Clearing the trusted token makes the next block sign this new token instead
                    ' of keeping one made for an older token.
                    ProxyBase.DiamondTrustedSecurityToken = Nothing
                End If
            End If

            If ProxyBase.DiamondTrustedSecurityToken Is Nothing Then
                Dim newTrustedToken As String = ProxyUtility.CreateTokenWithX509SigningCredentials(ProxyBase.DiamondSecurityToken)
                If newTrustedToken IsNot Nothing Then
                    ProxyBase.DiamondTrustedSecurityToken = newTrustedToken
                End If
            End If

            ' Tokens are written onto the request only in WCF mode; with WCF off, this method
            ' leaves the request's token fields as they were.
            If ProxyUtility.UseWCF Then
                request.DiamondSecurityToken = ProxyBase.DiamondSecurityToken
                request.DiamondTrustedSecurityToken = ProxyBase.DiamondTrustedSecurityToken
            End If

            Dim developerUtils As New DevelopUtils
            developerUtils.DiamondSecurityToken = ProxyBase.DiamondSecurityToken
            developerUtils.DiamondTrustedSecurityToken = ProxyBase.DiamondTrustedSecurityToken
        End Sub

        ''' <summary>
        ''' Called by each emitted synchronous and Begin method with the interface method's name,
        ''' which GetChannel then places in the endpoint URL.
        ''' </summary>
        Protected Function Service(ByVal methodName As String) As serviceType
            If ProxyUtility.UseWCF Then
                Return GetChannel(methodName)
            Else
                Return GetBusinessObjectWCFOff()
            End If
        End Function

        ''' <summary>
        ''' Makes one channel per call from the shared factory. It swaps the factory's address for
        ''' one that carries the method name, creates the channel, and restores the original address
        ''' in Finally so the cached factory is left as it was.
        ''' </summary>
        Protected Function GetChannel(ByVal methodName As String) As serviceType
            Dim service As serviceType = Nothing

            Try
                ' CreateChannelFactory takes this same lock again; Monitor locks are re-entrant on
                ' one thread, so the nested lock does not block.
                SyncLock m_ChannelFactoryCacheLock
                    Dim channelFactory As ChannelFactory(Of serviceType) = CreateChannelFactory()
                    Dim address As EndpointAddress = channelFactory.Endpoint.Address
                    Try
                        Dim requestID As String = String.Empty

                        ' A request id is added only inside an ASP.NET request that has session
                        ' state, and only when ProxyUtility.AddRequestHashCodeToServiceUrl is set.
                        If HttpContext.Current IsNot Nothing AndAlso HttpContext.Current.Session IsNot Nothing AndAlso ProxyUtility.AddRequestHashCodeToServiceUrl Then
                            requestID = "id=" & HttpContext.Current.Request.GetHashCode()
                        End If

                        ' With base URI U and method GetPolicy this gives U?-Method=GetPolicy, or
                        ' U?id=1234-Method=GetPolicy when a request id is present; the path stays
                        ' the configured one.
                        channelFactory.Endpoint.Address = New EndpointAddress(String.Format("{0}?{1}-Method={2}", address.Uri.ToString, requestID, methodName))
                        service = channelFactory.CreateChannel
                    Finally
                        channelFactory.Endpoint.Address = address
                    End Try
                End SyncLock
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return service
        End Function

        ''' <summary>
        ''' With WCF off the target is a transparent proxy and nothing is closed. In WCF mode the
        ''' channel is closed or aborted by ProxyBase.CloseOrAbort, then disposed.
        ''' </summary>
        Protected Sub CloseChannel(ByVal channel As serviceType)
            If ProxyUtility.UseWCF Then
                Dim clientChannel As IClientChannel = CType(channel, IClientChannel)
                ' A channel never opened is left: under Mono disposing it aborts it, which also
                ' disposes the cached factory's inner factory.
                If clientChannel.State = CommunicationState.Created Then Return
                ProxyBase.CloseOrAbort(clientChannel)
                Dim service As IDisposable = TryCast(channel, IDisposable)
                If service IsNot Nothing Then
                    service.Dispose()
                End If
            End If
        End Sub

        ''' <summary>
        ''' Overwrites any entry already stored under the same IAsyncResult.
        ''' </summary>
        Protected Sub StoreChannel(ByVal ar As IAsyncResult, ByVal channel As serviceType)
            SyncLock m_ChannelsLock
                Channels(ar) = channel
            End SyncLock
        End Sub

        ''' <summary>
        ''' The Dictionary indexer throws KeyNotFoundException when no channel was stored for this
        ''' IAsyncResult.
        ''' </summary>
        Protected Function RetrieveChannel(ByVal ar As IAsyncResult) As serviceType
            SyncLock m_ChannelsLock
                Return Channels(ar)
            End SyncLock
        End Function

        Protected Sub RemoveChannel(ByVal ar As IAsyncResult)
            SyncLock m_ChannelsLock
                Channels.Remove(ar)
            End SyncLock
        End Sub

        ''' <summary>
        ''' Handed to the service in place of a Begin call's callback: it stores the channel under the
        ''' IAsyncResult before the caller's callback can call End. The store after the Begin call
        ''' returns goes through it too, and only the first of the two stores, so an End that has
        ''' already run leaves no entry behind.
        ''' </summary>
        Protected Class BeginCallback
            Private ReadOnly m_Proxy As Proxy(Of serviceType)
            Private ReadOnly m_Channel As serviceType
            Private ReadOnly m_Callback As AsyncCallback
            ''' <summary>
            ''' Set by the first Store and never cleared, so each BeginCallback stores its channel
            ''' at most once.
            ''' </summary>
            Private m_Stored As Boolean

            Public Sub New(ByVal proxy As Proxy(Of serviceType), ByVal channel As serviceType, ByVal callback As AsyncCallback)
                m_Proxy = proxy
                m_Channel = channel
                m_Callback = callback
            End Sub

            ''' <summary>
            ''' The check and the set run under the proxy's channel lock, so the callback thread and
            ''' the Begin caller cannot both see m_Stored as False. StoreChannel takes the same lock
            ''' again, which is allowed on the same thread.
            ''' </summary>
            Public Sub Store(ByVal ar As IAsyncResult)
                SyncLock m_Proxy.m_ChannelsLock
                    If Not m_Stored Then m_Proxy.StoreChannel(ar, m_Channel)
                    m_Stored = True
                End SyncLock
            End Sub

            ''' <summary>
            ''' Bound as the AsyncCallback the service receives. Storing before the caller's
            ''' callback runs means an End called from inside that callback finds the channel; a
            ''' Nothing caller callback is simply skipped.
            ''' </summary>
            Public Sub Complete(ByVal ar As IAsyncResult)
                Store(ar)
                If m_Callback IsNot Nothing Then m_Callback(ar)
            End Sub
        End Class

        ''' <summary>
        ''' Returns the factory cached for EndpointName, creating and caching it on first use; the
        ''' whole lookup runs under the lock.
        ''' </summary>
        Protected Function CreateTransparentProxyFactory() As TransparentProxyFactory(Of serviceType)
            Dim proxyFactory As TransparentProxyFactory(Of serviceType) = Nothing

            Try
                SyncLock m_TransparentProxyFactoryCacheLock
                    If m_TransparentProxyFactoryCache.ContainsKey(EndpointName) Then
                        proxyFactory = DirectCast(m_TransparentProxyFactoryCache(EndpointName), TransparentProxyFactory(Of serviceType))
                    Else
                        proxyFactory = New TransparentProxyFactory(Of serviceType)(EndpointName)
                        m_TransparentProxyFactoryCache.Add(EndpointName, proxyFactory)
                    End If
                End SyncLock
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return proxyFactory
        End Function

        ''' <summary>
        ''' Returns the cached factory for EndpointName, creating it from the configured endpoint of
        ''' that name on first use, and replaces it when it can no longer be used.
        ''' </summary>
        Protected Function CreateChannelFactory() As ChannelFactory(Of serviceType)
            Dim channelFactory As ChannelFactory(Of serviceType) = Nothing

            Try
                'Faster to check it prior to locking.
                If m_ChannelFactoryCache.ContainsKey(EndpointName) Then
                    channelFactory = DirectCast(m_ChannelFactoryCache(EndpointName), ChannelFactory(Of serviceType))
                Else
                    SyncLock m_ChannelFactoryCacheLock
                        If m_ChannelFactoryCache.ContainsKey(EndpointName) Then
                            channelFactory = DirectCast(m_ChannelFactoryCache(EndpointName), ChannelFactory(Of serviceType))
                        Else
                            channelFactory = New ChannelFactory(Of serviceType)(EndpointName)
                            m_ChannelFactoryCache.Add(EndpointName, channelFactory)
                        End If
                    End SyncLock
                End If

                ' If the channel factory is disposed (by the garbage collector?)
                If Not (channelFactory IsNot Nothing AndAlso channelFactory.State <> CommunicationState.Closed AndAlso
                   channelFactory.State <> CommunicationState.Closing) OrElse channelFactory.State = CommunicationState.Faulted Then
                    ' Reached when the factory is Nothing, Closed, Closing or Faulted. For
                    ' Nothing, Not(False) is already True, so OrElse skips the State read and no
                    ' null access occurs. The new factory overwrites the cache entry by key.
                    channelFactory = New ChannelFactory(Of serviceType)(EndpointName)
                    m_ChannelFactoryCache(EndpointName) = channelFactory
                End If
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return channelFactory
        End Function

        ''' <summary>
        ''' WCF-off path: the target is a transparent proxy made by the factory cached for this
        ''' endpoint.
        ''' </summary>
        Protected Function GetBusinessObjectWCFOff() As serviceType
            Dim service As serviceType = Nothing

            Try
                Dim proxyFactory As TransparentProxyFactory(Of serviceType) = CreateTransparentProxyFactory()
                service = proxyFactory.CreateTransparentProxy
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return service
        End Function

        ''' <summary>
        ''' Callers' entry point. It instantiates the emitted type through its public parameterless
        ''' constructor, so the result is both a Proxy(Of serviceType), which owns the channel map
        ''' and Dispose, and an implementation of serviceType.
        ''' </summary>
        Public Shared Function Create() As serviceType
            Dim service As serviceType = Nothing

            Try
                Dim proxyType As Type = GetProxyType(Of serviceType)()
                service = DirectCast(System.Activator.CreateInstance(proxyType), serviceType)
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return service
        End Function

        ''' <summary>
        ''' Same pattern as CreateChannelFactory: an unlocked read first, then a second check under
        ''' the lock, so concurrent first calls for one key emit the type only once.
        ''' </summary>
        Private Shared Function GetProxyType(Of T As IServiceBaseWithIDisposable)() As Type
            Dim proxyType As Type = Nothing
            Dim key As String = GetType(T).Name

            Try
                'Faster to check it prior to locking.
                If m_ProxyTypeCache.ContainsKey(key) Then
                    proxyType = m_ProxyTypeCache(key)
                Else
                    SyncLock m_ProxyTypeCacheLock
                        If Not m_ProxyTypeCache.ContainsKey(key) Then
                            proxyType = CreateProxyType(Of T)()
                            m_ProxyTypeCache.Add(key, proxyType)
                        Else
                            proxyType = m_ProxyTypeCache(key)
                        End If
                    End SyncLock
                End If
            Catch ex As Exception
                If ExceptionManagement.HandleException(ex, DiamondCommonExceptionPolicy) Then
                    Throw New Exception(ex.Message, ex)
                End If
            End Try

            Return proxyType
        End Function

        ''' <summary>
        ''' Emits a public class named after the interface with a Proxy suffix, so IPolicyService
        ''' gives IPolicyServiceProxy. The class derives from Proxy(Of T) and implements T, and each
        ''' method body is IL that calls back into the protected members above.
        ''' </summary>
        Private Shared Function CreateProxyType(Of T As IServiceBaseWithIDisposable)() As Type
            Dim interfaceType As Type = GetType(T)
            Dim baseType As Type = GetType(Proxy(Of T))
            Dim proxyName As String = interfaceType.Name +
                "Proxy"

            Dim domain As System.AppDomain = System.Threading.Thread.GetDomain
            Dim name As New AssemblyName
            name.Name = proxyName

            'Have to setup an in-memory assembly for profiling reasons.
            '
            'Saving to a disk, no matter where, is not an option for WCF.
            'We experienced random issues, the most severe being:
            '"The process cannot access the file 'FileName.dll' because it is being used by another process."
            'It seems that time locks the file while is being serialized and communicated to the consumer.
            '
            'By creating an in-memory assembly, we can still debug any code with profilers.
            'Any other in memory dynamic assembly creation method will cause breakpoints to not be hit.
            Dim builder As AssemblyBuilder =
                domain.DefineDynamicAssembly(name, AssemblyBuilderAccess.Run, "C:\AssemblyTemp")
            Dim module1 As ModuleBuilder = builder.DefineDynamicModule(proxyName)

            Dim typeBuilder As TypeBuilder = module1.DefineType(proxyName, TypeAttributes.Public, baseType)
            ' Create depends on this public parameterless constructor.
            typeBuilder.DefineDefaultConstructor(MethodAttributes.Public)
            typeBuilder.AddInterfaceImplementation(interfaceType)

            ' Type.GetMethods on an interface lists only the methods declared on that interface,
            ' not those of the interfaces it inherits.
            Dim interfaceMethods As MethodInfo() = interfaceType.GetMethods

            ' Sorting by name makes the emission order the same on every run.
            Dim sortedInterfaceMethods = From interfaceMethod As MethodInfo In interfaceMethods
                                         Select interfaceMethod
                                         Order By interfaceMethod.Name

            For Each interfaceMethod As MethodInfo In sortedInterfaceMethods
                Dim parameters As ParameterInfo() = interfaceMethod.GetParameters
                ' For a method with no parameters this declares an empty array, since the upper
                ' bound is -1.
                Dim parameterTypes(parameters.Length - 1) As Type
                Dim proxyMethod As MethodInfo
                Dim proxyMethodBuilder As MethodBuilder
                Dim ilGen As ILGenerator

                For i As Integer = 0 To parameters.Length - 1
                    parameterTypes(i) = parameters(i).ParameterType
                Next

                ' Looks up the exact overload with these parameter types; this is the interface
                ' method the emitted one overrides below.
                proxyMethod = interfaceType.GetMethod(interfaceMethod.Name, parameterTypes)
                ' FamANDAssem (2) Or Family (4) is 6, the value of MethodAttributes.Public, so
                ' each emitted method is public and virtual, as an interface implementation
                ' requires.
                proxyMethodBuilder = typeBuilder.DefineMethod(interfaceMethod.Name,
                    MethodAttributes.FamANDAssem Or MethodAttributes.Family Or MethodAttributes.Virtual, interfaceMethod.ReturnType, parameterTypes)
                ilGen = proxyMethodBuilder.GetILGenerator

                ' A Begin method opens a channel and leaves it open, storing it under its
                ' IAsyncResult until the End call: through its callback when that comes first,
                ' else once the service's Begin returns.
                If ProxyUtility.IsBeginAsyncPatternMethod(interfaceMethod.Name, interfaceMethod) Then
                    Dim serviceLocal As LocalBuilder = EmitDeclareServiceLocal(ilGen, interfaceType)
                    Dim resultLocal As LocalBuilder = EmitDeclareResultLocal(ilGen, interfaceMethod.ReturnType)
                    Dim callbackLocal As LocalBuilder = ilGen.DeclareLocal(GetType(Proxy(Of T).BeginCallback))

                    EmitServiceCreation(ilGen, baseType, interfaceMethod, serviceLocal)
                    ilGen.BeginExceptionBlock()
                    EmitManageSecurityToken(ilGen, baseType, parameters)
                    EmitWrapCallback(ilGen, parameters, serviceLocal, callbackLocal)
                    EmitInvokeService(ilGen, serviceLocal, proxyMethod, parameters, resultLocal)
                    ' A fault block runs only when an exception leaves the try, and the exception
                    ' then continues. A failing Begin therefore closes its channel, while a
                    ' successful Begin leaves it open for End.
                    ilGen.BeginFaultBlock()
                    EmitCloseChannel(ilGen, serviceLocal, baseType)
                    ilGen.EndExceptionBlock()
                    ' Placed after the protected block, so a Begin that throws stores nothing.
                    EmitStoreChannel(ilGen, callbackLocal, resultLocal)
                    EmitReturn(ilGen, resultLocal)
                ElseIf ProxyUtility.IsEndAsyncPatternMethod(interfaceMethod.Name, interfaceMethod.GetParameters.FirstOrDefault) Then
                    Dim serviceLocal As LocalBuilder = EmitDeclareServiceLocal(ilGen, interfaceType)
                    Dim resultLocal As LocalBuilder = EmitDeclareResultLocal(ilGen, interfaceMethod.ReturnType)

                    ' The channel comes from the map rather than from Service, and no token
                    ' handling is emitted, because the Begin call already did both.
                    EmitRetrieveChannel(ilGen, baseType, serviceLocal)
                    ilGen.BeginExceptionBlock()
                    EmitInvokeService(ilGen, serviceLocal, proxyMethod, parameters, resultLocal)
                    ' The Finally block closes and forgets the channel whether End returns or
                    ' throws.
                    ilGen.BeginFinallyBlock()
                    EmitCloseChannel(ilGen, serviceLocal, baseType)
                    EmitRemoveChannel(ilGen, baseType)
                    ilGen.EndExceptionBlock()
                    EmitReturn(ilGen, resultLocal)
                Else
                    ' Synchronous methods get a fresh target per call, closed in Finally once the
                    ' call returns or throws.
                    Dim serviceLocal As LocalBuilder = EmitDeclareServiceLocal(ilGen, interfaceType)
                    Dim resultLocal As LocalBuilder = EmitDeclareResultLocal(ilGen, interfaceMethod.ReturnType)

                    EmitServiceCreation(ilGen, baseType, interfaceMethod, serviceLocal)
                    ilGen.BeginExceptionBlock()
                    EmitManageSecurityToken(ilGen, baseType, parameters)
                    EmitInvokeService(ilGen, serviceLocal, proxyMethod, parameters, resultLocal)
                    ilGen.BeginFinallyBlock()
                    EmitCloseChannel(ilGen, serviceLocal, baseType)
                    ilGen.EndExceptionBlock()
                    EmitReturn(ilGen, resultLocal)
                End If

                ' Maps the emitted method to the interface method's slot explicitly.
                typeBuilder.DefineMethodOverride(proxyMethodBuilder, proxyMethod)
            Next

            Return typeBuilder.CreateType
        End Function

        Private Shared Function EmitDeclareServiceLocal(ByVal il As ILGenerator, ByVal localType As Type) As LocalBuilder
            Return il.DeclareLocal(localType)
        End Function

        Private Shared Function EmitDeclareResultLocal(ByVal il As ILGenerator, ByVal localType As Type) As LocalBuilder
            Return il.DeclareLocal(localType)
        End Function

        ''' <summary>
        ''' Emits Me.Service(methodName) and keeps the result in the service local. The base method
        ''' is found by name through reflection, so renaming Service breaks every emitted proxy; the
        ''' same holds for the other protected members looked up below.
        ''' </summary>
        Private Shared Sub EmitServiceCreation(ByVal il As ILGenerator, ByVal baseType As Type, ByVal mi As MethodInfo, ByVal service As LocalBuilder)
            il.Emit(OpCodes.Ldarg_0)
            il.Emit(OpCodes.Ldstr, mi.Name)
            il.Emit(OpCodes.Call, baseType.GetMethod("Service", BindingFlags.Instance Or BindingFlags.NonPublic))
            il.Emit(OpCodes.Stloc, service)
        End Sub

        ''' <summary>
        ''' Argument 0 is Me, hence the +1: for parameters (request, callback, state), the request
        ''' at index 0 is loaded as argument 1.
        ''' </summary>
        Private Shared Sub EmitManageSecurityToken(ByVal il As ILGenerator, ByVal baseType As Type, ByVal parameters() As ParameterInfo)
            Dim reqParamIndex As Integer = GetRequestParameterIndex(parameters)
            reqParamIndex += 1

            il.Emit(OpCodes.Ldarg_0)
            il.Emit(OpCodes.Ldarg, reqParamIndex)
            il.Emit(OpCodes.Call, baseType.GetMethod("ManageSecurityToken", BindingFlags.Instance Or BindingFlags.NonPublic))
        End Sub

        ''' <summary>
        ''' Pushes the target and then arguments 1 to n in order, and calls the interface method
        ''' virtually. In a Begin method the callback argument has already been replaced, so the
        ''' service receives BeginCallback.Complete.
        ''' </summary>
        Private Shared Sub EmitInvokeService(ByVal il As ILGenerator, ByVal service As LocalBuilder, ByVal mi As MethodInfo, ByVal parameters() As ParameterInfo, ByVal result As LocalBuilder)
            il.Emit(OpCodes.Ldloc, service)
            For i As Integer = 1 To parameters.Length
                il.Emit(OpCodes.Ldarg, i)
            Next
            il.Emit(OpCodes.Callvirt, mi)
            il.Emit(OpCodes.Stloc, result)
        End Sub

        Private Shared Sub EmitCloseChannel(ByVal il As ILGenerator, ByVal service As LocalBuilder, ByVal baseType As Type)
            il.Emit(OpCodes.Ldarg_0)
            il.Emit(OpCodes.Ldloc, service)
            il.Emit(OpCodes.Call, baseType.GetMethod("CloseChannel", BindingFlags.Instance Or BindingFlags.NonPublic))
        End Sub

        Private Shared Sub EmitWrapCallback(ByVal il As ILGenerator, ByVal parameters() As ParameterInfo, ByVal service As LocalBuilder, ByVal beginCallback As LocalBuilder)
            ' Argument 0 is Me, so the AsyncCallback parameter is argument index + 1. It is
            ' replaced by the BeginCallback's Complete, which holds the caller's callback.
            Dim callbackArg As Short = CShort(Array.FindIndex(parameters, Function(p) p.ParameterType Is GetType(AsyncCallback)) + 1)
            il.Emit(OpCodes.Ldarg_0)
            il.Emit(OpCodes.Ldloc, service)
            il.Emit(OpCodes.Ldarg, callbackArg)
            ' Builds BeginCallback(Me, channel, caller's callback) from the three values just
            ' pushed, using the class's single constructor. Dup keeps one copy for the local and
            ' one as the delegate's target.
            il.Emit(OpCodes.Newobj, beginCallback.LocalType.GetConstructors()(0))
            il.Emit(OpCodes.Dup)
            il.Emit(OpCodes.Stloc, beginCallback)
            il.Emit(OpCodes.Ldftn, beginCallback.LocalType.GetMethod("Complete"))
            ' The target object and the function pointer from Ldftn are the (Object, IntPtr)
            ' arguments of the AsyncCallback constructor; Starg then writes the new delegate over
            ' the caller's callback argument.
            il.Emit(OpCodes.Newobj, GetType(AsyncCallback).GetConstructors()(0))
            il.Emit(OpCodes.Starg, callbackArg)
        End Sub

        Private Shared Sub EmitStoreChannel(ByVal il As ILGenerator, ByVal beginCallback As LocalBuilder, ByVal asyncResult As LocalBuilder)
            ' Stores nothing when the callback has stored the channel already.
            il.Emit(OpCodes.Ldloc, beginCallback)
            il.Emit(OpCodes.Ldloc, asyncResult)
            il.Emit(OpCodes.Callvirt, beginCallback.LocalType.GetMethod("Store"))
        End Sub

        ''' <summary>
        ''' Argument 1 is the End method's IAsyncResult. The channel stored by the matching Begin is
        ''' loaded before the protected block starts, so a missing entry throws without reaching
        ''' CloseChannel.
        ''' </summary>
        Private Shared Sub EmitRetrieveChannel(ByVal il As ILGenerator, ByVal baseType As Type, ByVal service As LocalBuilder)
            il.Emit(OpCodes.Ldarg_0)
            il.Emit(OpCodes.Ldarg_1)
            il.Emit(OpCodes.Call, baseType.GetMethod("RetrieveChannel", BindingFlags.Instance Or BindingFlags.NonPublic))
            il.Emit(OpCodes.Stloc, service)
        End Sub

        Private Shared Sub EmitRemoveChannel(ByVal il As ILGenerator, ByVal baseType As Type)
            il.Emit(OpCodes.Ldarg_0)
            ' Argument 1 is the End method's IAsyncResult, the key the channel was stored under.
            il.Emit(OpCodes.Ldarg_1)
            il.Emit(OpCodes.Call, baseType.GetMethod("RemoveChannel", BindingFlags.Instance Or BindingFlags.NonPublic))
        End Sub

        ''' <summary>
        ''' The result local holds the method's return value; all three branches end here.
        ''' </summary>
        Private Shared Sub EmitReturn(ByVal il As ILGenerator, ByVal result As LocalBuilder)
            il.Emit(OpCodes.Ldloc, result)
            il.Emit(OpCodes.Ret)
        End Sub

        ''' <summary>
        ''' Returns the zero-based index of the first parameter assignable to RequestBase, or 0 when
        ''' no parameter is.
        ''' </summary>
        Private Shared Function GetRequestParameterIndex(ByVal parameters() As ParameterInfo) As Integer
            Dim reqParamIndex As Integer = 0
            For Each param As ParameterInfo In parameters
                If GetType(RequestBase).IsAssignableFrom(param.ParameterType) Then
                    reqParamIndex = Array.IndexOf(parameters, param)
                    Exit For
                End If
            Next
            Return reqParamIndex
        End Function

        Protected disposedValue As Boolean = False

        ''' <summary>
        ''' Closes the channels of Begin calls whose End never ran, then drops the map; a later
        ''' Begin starts a new map through the Channels property.
        ''' </summary>
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            For Each pair As KeyValuePair(Of IAsyncResult, serviceType) In Channels
                CloseChannel(pair.Value)
            Next

            Channels.Clear()
            m_Channels = Nothing
            disposedValue = True
        End Sub

        Public Sub Dispose() Implements System.IDisposable.Dispose
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub

    End Class

    ''' <summary>
    ''' Non-generic base type held in m_TransparentProxyFactoryCache, which Proxy casts back to
    ''' TransparentProxyFactory(Of serviceType). As a RealProxy, it passes the type the transparent
    ''' proxy will present to the RealProxy constructor.
    ''' </summary>
    Public MustInherit Class TransparentProxyFactory
        Inherits RealProxy

        Public Sub New(ByVal type As Type)
            MyBase.New(type)
        End Sub
    End Class
End Namespace
