Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
#Region "Imports"

Imports System.ServiceModel.Description
Imports System.Web
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Services.Interfaces

#End Region

Namespace Global.Diamond.Common.Services.Proxies
#Region "Class ProxyWrapper"

''' <summary>
''' Wraps the WCF proxy.
''' </summary>
''' <typeparam name="TServiceInterface">The WCF interface.</typeparam>
''' <remarks></remarks>
Public NotInheritable Class ProxyWrapper( _
    Of TServiceInterface As {Interfaces.IServiceBaseWithIDisposable})
    Implements IDisposable

#Region "Members"

  ''' <summary>
  ''' Service Name.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Private ReadOnly Property Name() As String

  ''' <summary>
  ''' Gets the proxy to the WCF Service.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Public ReadOnly Property Service() As TServiceInterface
    Get
      Return _proxy
    End Get
  End Property

#End Region

#Region "Fields"

  ''' <summary>
  ''' The WCF Service.
  ''' </summary>
  ''' <remarks></remarks>
  Private _proxy As TServiceInterface

  ''' <summary>
  ''' The Channel Factory.
  ''' </summary>
  ''' <remarks></remarks>
  Private Shared _channelFactories As New Dictionary(Of String, ChannelFactory)

  ''' <summary>
  ''' Lock.
  ''' </summary>
  ''' <remarks></remarks>
  Private Shared _lock As New Object

#End Region

#Region "Methods"

#Region "CTOR"

  ''' <summary>
  ''' Creates an instance of the <see cref="ProxyWrapper(Of TServiceInterface)">proxy 
  ''' wrapper</see>.
  ''' </summary>
  ''' <param name="tokenProvider">The <see cref="Interfaces.ISecurityTokenProvider">
  ''' security token provider</see>.</param>
  ''' <remarks></remarks>
  Public Sub New(Optional ByVal tokenProvider As ISecurityTokenProvider = _
                     Nothing)

    'Derive the service name from the type.
    _Name = GetType(TServiceInterface).Name.Substring(1)

    'Derive the proxy to the service.
    _proxy = CreateChannel()

    'Set the security token.
    InitializeSecurityToken(tokenProvider)

  End Sub

  ''' <summary>
  ''' Creates the channel to the service.
  ''' </summary>
  ''' <returns>Returns the proxy to the service.</returns>
  ''' <remarks></remarks>
  Private Function CreateChannel() As TServiceInterface


    ' UseWCF picks between a WCF channel and an in-process instance from the Diamond.Services
    ' assembly. Both paths must return an object implementing TServiceInterface.
    If ProxyUtility.UseWCF Then

      'Create the Channel Factory for this service if it does not exist.

      Dim channelFactory As ChannelFactory = Nothing
      ' _channelFactories is Shared in a generic class, so each TServiceInterface gets its own
      ' dictionary. Because Name comes from the type, that dictionary holds one cached factory per
      ' interface.
      ' The whole lookup holds the lock, so no thread reads the dictionary while another writes.
      SyncLock _lock
        If Not _channelFactories.TryGetValue(Name, channelFactory) Then

          'Its not added to the channel factory list, create it now.

          channelFactory = New ChannelFactory(Of TServiceInterface)(Name)

          'Add the factory to the list.
          _channelFactories.Add(Name, channelFactory)

        ElseIf FactoryStateIsInvalid(channelFactory) Then

          'Check the state of the channel factory, its value may be
          'faulted or closed if the service failed last time.
          'Its a closed or broken factory, create it again.
          ' Name is also the endpoint configuration name, so the config file needs a client
          ' endpoint named after the service, e.g. PolicyService for IPolicyService.
          channelFactory = New ChannelFactory(Of TServiceInterface)(
              Name)
          _channelFactories(Name) = channelFactory

        End If
      End SyncLock

      'Get the proxy to the service.

      Dim additionalAddressInfo As String = String.Empty

      If ProxyUtility.AddRequestHashCodeToServiceUrl AndAlso (HttpContext.Current?.Session IsNot Nothing) Then
        additionalAddressInfo = $"id={HttpContext.Current.Request.GetHashCode()}"
      End If

      ' The cast holds because every factory in this type's dictionary was created as
      ' ChannelFactory(Of TServiceInterface). Each call opens a new channel and reuses the
      ' factory.
      If additionalAddressInfo.Length > 0 Then
        Dim address As EndpointAddress = channelFactory.Endpoint.Address
        Dim builder As New System.UriBuilder(address.Uri)
        builder.Query = If(builder.Query.Length > 1, builder.Query.Substring(1) & "&", String.Empty) & additionalAddressInfo
        Return (CType(channelFactory, ChannelFactory(Of TServiceInterface))).CreateChannel(
            New EndpointAddress(builder.Uri, address.Identity, address.Headers))
      End If
      Return (CType(channelFactory, ChannelFactory(Of TServiceInterface))).CreateChannel()


    Else
#Region "Create DLL dynamically"
      ' The class is looked up as Diamond.Services.{Name}, ignoring case. Assembly.Load throws if
      ' the assembly is missing, and a missing class gives Nothing as the service.
      Return DirectCast(System.Reflection.Assembly.Load("Diamond.Services").CreateInstance(
                        $"Diamond.Services.{Name}", True), TServiceInterface)

#End Region
    End If

  End Function

  ''' <summary>
  ''' Checks the state of the channel factory.
  ''' </summary>
  ''' <param name="factory">The channel factory.</param>
  ''' <returns>Returns True if the state is closed, closing or failed.</returns>
  ''' <remarks></remarks>
  Private Function FactoryStateIsInvalid(
      ByVal factory As ChannelFactory) As Boolean

    ' A factory in any of these states can no longer create channels, so it is replaced rather
    ' than reused.
    Return factory.State.Matches(CommunicationState.Closed,
                                 CommunicationState.Closing,
                                 CommunicationState.Faulted)

  End Function

  ''' <summary>
  ''' Initializes the <see cref="SecurityTokenProvider">Security Token</see>.
  ''' </summary>
  ''' <param name="tokenProvider">The <see cref="ISecurityTokenProvider">
  ''' token provider</see>.</param>
  ''' <remarks>Other options are Session, Cache.</remarks>
  Private Sub InitializeSecurityToken(
      ByVal tokenProvider As ISecurityTokenProvider)

    ' Resolution order: the caller's provider, then the class named in the ProxyUtility settings,
    ' then TLSStorageSecurityTokenProvider as the fallback.
    If tokenProvider Is Nothing Then


      If Not String.IsNullOrWhiteSpace(ProxyUtility.SecurityTokenProviderClassName) Then

        ' DirectCast throws if the configured class does not implement ISecurityTokenProvider.
        tokenProvider = DirectCast(Global.Diamond.Common.Utility.ObjectCreator.CreateClassDynamically(
            ProxyUtility.SecurityTokenProviderAssemblyName,
            ProxyUtility.SecurityTokenProviderClassName, False), ISecurityTokenProvider)

      End If

      If tokenProvider Is Nothing Then _
          tokenProvider = New TLSStorageSecurityTokenProvider


    End If

    'Sets the token. All this does is set an internal object reference to the token object.
    If tokenProvider IsNot Nothing Then

      Dim devUtils = New Global.Diamond.Common.Utility.DevelopUtils()

      With devUtils
        .DiamondSecurityToken = tokenProvider.DiamondSecurityToken
        .DiamondTrustedSecurityToken = tokenProvider.DiamondTrustedSecurityToken
      End With

    End If

  End Sub

#End Region

#Region "IDisposable Support"

  ''' <summary>
  ''' To detect redundant calls.
  ''' </summary>
  ''' <remarks></remarks>
  Private disposedValue As Boolean

  ''' <summary>
  ''' IDisposable Support.
  ''' </summary>
  ''' <param name="disposing">True if disposing.</param>
  ''' <remarks>This code added by Visual Basic to correctly implement the 
  ''' disposable pattern.</remarks>
  Protected Sub Dispose(ByVal disposing As Boolean)

    If disposedValue Then
      'Exit if already disposed.
    Else
      If disposing Then

        If _proxy IsNot Nothing Then

          'Attempt to close the WCF Service proxy.
          Try

            ' In-process services are not ICommunicationObject, so only WCF channels are closed
            ' here.
            Dim cm = TryCast(_proxy, ICommunicationObject)

            ' Exceptions from Close are traced and not rethrown, so disposing a broken channel
            ' does not fail the caller.
            If cm IsNot Nothing Then _
                cm.Close()

          Catch ex As Exception

            'Simply log the exception and move on.  This exception is thrown when we
            'Try to close the proxy channel and find that it is already closed.
            DebugUtils.TraceException(ex)
            TryCast(_proxy, ICommunicationObject)?.Abort()

          End Try

        End If

      End If

    End If
    ' Set after the first call either way, so a second Dispose does nothing.
    disposedValue = True

  End Sub

  ''' <summary>
  ''' IDisposable Support.
  ''' </summary>
  ''' <remarks></remarks>
  Public Sub Dispose() Implements IDisposable.Dispose

    ' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As 
    'Boolean) above.
    Dispose(True)

  End Sub

#End Region

#End Region

End Class

#End Region
End Namespace
