Imports Diamond.Common.Services.Messages
Imports System.Runtime.CompilerServices
Imports System.ServiceModel
Imports Diamond.Common.Objects.WCF

Namespace Global.Diamond.Common.Services.Proxies.ConfigurableProxy

    ''' <summary>
    ''' Base of the proxies that call a service at an endpoint the caller builds (address, contract
    ''' and binding settings in a WCFClientEndpoint) instead of a named endpoint of the configuration
    ''' file. The call itself, with its tokens and exception policy, is ProxyBase.Execute; this class
    ''' supplies the channel and closes it after each call.
    ''' </summary>
    Public MustInherit Class ConfigurableProxyBase
        Inherits ProxyBase

        ''' <summary>Factories are kept per contract, address and binding, and replaced once faulted or closed.</summary>
        Private Shared m_FactoryCache As New Dictionary(Of String, ChannelFactory)
        Private Shared m_FactoryCacheLock As New Object

        Private m_Channel As Object

        ''' <summary>The endpoint the calls go to.</summary>
        Public Property Endpoint As WCFClientEndpoint

        ''' <summary>Creates a channel of the proxy's contract from the factory that GetBusinessObject built for it.</summary>
        Protected MustOverride Function CreateBusinessObjectChannel(ByVal factory As ChannelFactory) As Object

        Protected Overrides Function Execute(Of T As RequestBase, Y As ResponseBase)(ByVal request As T, <CallerMemberName> Optional ByVal methodName As String = Nothing) As Y
            Try
                Return MyBase.Execute(Of T, Y)(request, methodName)
            Finally
                ' Each call gets its own channel; a faulted one can only be aborted.
                Dim channel As ICommunicationObject = TryCast(m_Channel, ICommunicationObject)
                m_Channel = Nothing
                If channel IsNot Nothing Then
                    If channel.State = CommunicationState.Faulted Then channel.Abort() Else channel.Close()
                End If
            End Try
        End Function

        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
            m_Channel = CreateBusinessObjectChannel(GetChannelFactory())
            Return m_Channel
        End Function

        ''' <summary>
        ''' The contract is the service contract that the proxy implements whose name (short or full)
        ''' is Endpoint.Contract, or its only one when Contract is blank.
        ''' </summary>
        Private Function GetChannelFactory() As ChannelFactory
            Dim contract As Type = Me.GetType().GetInterfaces().First(
                Function(i) i.GetCustomAttributes(GetType(ServiceContractAttribute), False).Length > 0 AndAlso
                    (String.IsNullOrEmpty(Endpoint.Contract) OrElse i.Name = Endpoint.Contract OrElse i.FullName = Endpoint.Contract))
            Dim key As String = contract.FullName & "|" & Endpoint.Address & "|" & If(Endpoint.Binding Is Nothing, "", Endpoint.Binding.ToString())
            Dim factory As ChannelFactory = Nothing

            SyncLock m_FactoryCacheLock
                If Not m_FactoryCache.TryGetValue(key, factory) OrElse factory.State = CommunicationState.Closed OrElse
                   factory.State = CommunicationState.Closing OrElse factory.State = CommunicationState.Faulted Then
                    Dim factoryType As Type = GetType(ChannelFactory(Of )).MakeGenericType(contract)
                    factory = CType(Activator.CreateInstance(factoryType, CreateBinding(), New EndpointAddress(Endpoint.Address)), ChannelFactory)
                    m_FactoryCache(key) = factory
                End If
            End SyncLock

            Return factory
        End Function

        ''' <summary>
        ''' A basic HTTP binding carrying the endpoint's binding settings: timeouts, HTTP transport
        ''' sizes and proxy use, reader quotas and security mode. Settings left at zero keep the
        ''' binding's defaults; an https address without a security mode gets transport security.
        ''' </summary>
        Protected Overridable Function CreateBinding() As Channels.Binding
            Dim binding As New BasicHttpBinding()
            Dim settings As WCFBinding = Endpoint.Binding

            If settings IsNot Nothing Then
                If settings.SendTimeout > TimeSpan.Zero Then binding.SendTimeout = settings.SendTimeout
                If settings.ReceiveTimeout > TimeSpan.Zero Then binding.ReceiveTimeout = settings.ReceiveTimeout
                If settings.CloseTimeout > TimeSpan.Zero Then binding.CloseTimeout = settings.CloseTimeout

                If settings.HttpTransport IsNot Nothing Then
                    With settings.HttpTransport
                        If .MaxReceivedMessageSize > 0 Then
                            binding.MaxReceivedMessageSize = .MaxReceivedMessageSize
                            binding.MaxBufferSize = CInt(Math.Min(.MaxReceivedMessageSize, Integer.MaxValue))
                        End If
                        If .MaxBufferPoolSize > 0 Then binding.MaxBufferPoolSize = .MaxBufferPoolSize
                        binding.AllowCookies = .AllowCookies
                        binding.BypassProxyOnLocal = .BypassLocalOnProxy
                        binding.UseDefaultWebProxy = .UseDefaultWebProxy
                    End With
                End If

                If settings.ReaderQuota IsNot Nothing Then
                    With settings.ReaderQuota
                        If .MaxArrayLength > 0 Then binding.ReaderQuotas.MaxArrayLength = .MaxArrayLength
                        If .MaxDepth > 0 Then binding.ReaderQuotas.MaxDepth = .MaxDepth
                        If .MaxNameTableCharCount > 0 Then binding.ReaderQuotas.MaxNameTableCharCount = .MaxNameTableCharCount
                        If .MaxStringContentLength > 0 Then binding.ReaderQuotas.MaxStringContentLength = .MaxStringContentLength
                        If .MaxBytesPerRead > 0 Then binding.ReaderQuotas.MaxBytesPerRead = .MaxBytesPerRead
                    End With
                End If

                If settings.Security IsNot Nothing AndAlso Not String.IsNullOrEmpty(settings.Security.Mode) Then
                    binding.Security.Mode = CType([Enum].Parse(GetType(BasicHttpSecurityMode), settings.Security.Mode, True), BasicHttpSecurityMode)
                End If
            End If

            If binding.Security.Mode = BasicHttpSecurityMode.None AndAlso Endpoint.Address.StartsWith("https:", StringComparison.OrdinalIgnoreCase) Then
                binding.Security.Mode = BasicHttpSecurityMode.Transport
            End If

            Return binding
        End Function

    End Class

End Namespace
