Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports System.ServiceModel.Channels
Imports System.Runtime.CompilerServices
Imports System.Configuration
Imports Diamond.Common.Utility
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Diagnostics

Namespace Global.Diamond.Common.Services.Proxies
	''' <summary>
	''' This base class provides common methods used by the ChannelFactory and WCF proxies.  
	''' It also provides a mechanism to optimize ChannelFactory, the setting/getting 
	''' of the Diamond security tokens, and to allow breakpoints in the class when debugging.
	''' </summary>
	Public MustInherit Class ProxyBase
		Implements IDisposable
		Protected Const ClassName As String = "ProxyBase"

		''' <summary>
		''' Generic exception policy def name for Diamond.Common Namespace.
		''' </summary>
		Protected Const DiamondCommonExceptionPolicy As String = "Diamond Common Exception Policy"

		Private m_OperationTimeout As Integer = 0

		Protected Property OperationTimeout As Integer
			Get
				Return m_OperationTimeout
			End Get
			Set(ByVal value As Integer)
				m_OperationTimeout = value
			End Set
		End Property

		Private Shared m_securityTokenProvider As ISecurityTokenProvider

		Public Shared Property SecurityTokenProvider As ISecurityTokenProvider
			Get
				' Created lazily on first use: the configured class if a name is set, otherwise
				' the built-in provider, shared by all proxies in the application domain.
				If m_securityTokenProvider Is Nothing Then
					If ProxyUtility.SecurityTokenProviderClassName <> "" Then
						m_securityTokenProvider = CType(ObjectCreator.CreateClassDynamically(ProxyUtility.SecurityTokenProviderAssemblyName, ProxyUtility.SecurityTokenProviderClassName), ISecurityTokenProvider)
					Else
						m_securityTokenProvider = New TLSStorageSecurityTokenProvider()
					End If
				End If
				Return m_securityTokenProvider
			End Get
			Set(ByVal value As ISecurityTokenProvider)
				'assign the security token provider without creating it, the behavior can be changed prior to the use of the tokens
				m_securityTokenProvider = value
			End Set
		End Property

		Public Shared Property DiamondSecurityToken As DiamondSecurityToken
			Get
				Return SecurityTokenProvider.DiamondSecurityToken
			End Get
			Set(ByVal value As DiamondSecurityToken)
				' Setting the token also re-signs the trusted token so the two stay paired;
				' setting Nothing clears both.
				SecurityTokenProvider.DiamondSecurityToken = value
				'Lets go ahead and populate the associated trusted token
				If value IsNot Nothing Then
					SecurityTokenProvider.DiamondTrustedSecurityToken = ProxyUtility.CreateTokenWithX509SigningCredentials(value)
				Else
					SecurityTokenProvider.DiamondTrustedSecurityToken = Nothing
				End If
			End Set
		End Property

		Public Shared Property DiamondTrustedSecurityToken As String
			Get
				Return SecurityTokenProvider.DiamondTrustedSecurityToken
			End Get
			Set(ByVal value As String)
				SecurityTokenProvider.DiamondTrustedSecurityToken = value
			End Set
		End Property

		''' <summary>
		''' Stores both values as given without re-signing; the caller must pass a trusted token
		''' that matches the security token.
		''' </summary>
		Public Shared Sub SetDiamondTokens(diamondSecurityToken As DiamondSecurityToken, diamondTrustedSecurityToken As String)
			'Note: It is much safer to set the SecurityTokenProvider.DiamondSecurityToken, get the trusted token and store it.
			SecurityTokenProvider.DiamondSecurityToken = diamondSecurityToken
			SecurityTokenProvider.DiamondTrustedSecurityToken = diamondTrustedSecurityToken
		End Sub

		''' <summary>
		''' This function is at the root of all proxy classes.  It provides a common method for
		''' all WCF service calls.  It also supports ChannelFactory caching etc.
		''' </summary>
		Protected Overridable Function Execute(Of T As RequestBase, Y As ResponseBase)(ByVal request As T,
			<CallerMemberName> Optional ByVal methodName As String = Nothing) As Y
			'---------------------------------------------------------------------
			Dim result As Y = Nothing
			Dim obj As Object = Nothing

			Using x As New Benchmark(ClassName, "Execute", "", True, methodName)
				Try
					obj = GetBusinessObject(methodName)

					' GetMethod returns Nothing when the name is not found and throws if the name
					' is overloaded.
					Dim mi As System.Reflection.MethodInfo = obj.GetType.GetMethod(methodName)
					' A channel's own type need not show the contract's methods (under Mono it is an
					' IClientChannel proxy), so the method is then taken from the proxy's contract.
					If mi Is Nothing AndAlso TypeOf obj Is IClientChannel Then
						mi = (From contract In Me.GetType.GetInterfaces Where contract.IsInstanceOfType(obj) Select contract.GetMethod(methodName)).FirstOrDefault(Function(m) m IsNot Nothing)
					End If

					' Applies process-wide to ServicePointManager on every call; values other than
					' ssl, tls1.0, tls1.1 and tls1.2 leave the protocol unchanged.
					If Not String.IsNullOrEmpty(ConfigurationManager.AppSettings.Get("SecurityProtocol")) Then
						Dim SecurityProtocol As String = ConfigurationManager.AppSettings.Get("SecurityProtocol")
						If SecurityProtocol = "ssl" Then

							System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Ssl3
							DebugUtils.Trace("ssl3")
						ElseIf SecurityProtocol = "tls1.0" Then

							System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls
							DebugUtils.Trace("tls")
						ElseIf SecurityProtocol = "tls1.1" Then

							System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls11
							DebugUtils.Trace("tls1.1")
						ElseIf SecurityProtocol = "tls1.2" Then

							System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
							DebugUtils.Trace("tls1.2")
						End If
					End If

					'Make sure the Diamond tokens are populated and available
					If request.DiamondSecurityToken IsNot Nothing Then
						DiamondSecurityToken = request.DiamondSecurityToken
					End If

					' Runs only when no token is stored; the trusted token is cleared so the block
					' below signs the new one.
					If DiamondSecurityToken Is Nothing Then
						Dim token As DiamondSecurityToken = ProxyUtility.CreateDiamondSecurityToken(request)
						If token IsNot Nothing Then
							DiamondSecurityToken = token
							DiamondTrustedSecurityToken = Nothing
						End If
					End If

					If DiamondTrustedSecurityToken Is Nothing Then
						If Not (methodName = "GetDiamTokenForUsernamePassword") Then 'we don't sign login attempts, since the certificate may not be configured yet.
							Dim trustedToken As String = ProxyUtility.CreateTokenWithX509SigningCredentials(DiamondSecurityToken)
							If trustedToken IsNot Nothing Then
								DiamondTrustedSecurityToken = trustedToken
							End If
						End If
					End If

					'Now give the request the tokens whether or not they exist
					request.DiamondSecurityToken = DiamondSecurityToken
					request.DiamondTrustedSecurityToken = DiamondTrustedSecurityToken

					Dim du As DevelopUtils = New DevelopUtils()

					du.DiamondSecurityToken = DiamondSecurityToken
					du.DiamondTrustedSecurityToken = DiamondTrustedSecurityToken

					If mi IsNot Nothing Then
						result = mi.Invoke(obj, New Object() {request})
					Else
						' If the method is missing, the call is only traced and Nothing is
						' returned.
						DebugUtils.Trace("Diamond.Common.Services", ClassName, "Execute",
							"MethodInfo not initialized in ProxyBase.vb -- Execute, methodname = '" & methodName & "'")
					End If

					If ProxyUtility.UseWCF Then
						' Each call gets its own channel and closes it here, while the factory
						' stays cached.
						CType(obj, IClientChannel).Close()
					End If

				Catch ex As Exception
					CloseOrAbort(TryCast(obj, IClientChannel))
					' When the policy returns True the error is rethrown with the original as
					' InnerException; otherwise it is swallowed and Nothing is returned.
					If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
						Throw New Exception(ex.Message, ex)
					End If
				Finally
					x.TraceElapsed("Finally")
				End Try
			End Using
			Return result
		End Function

		''' <summary>
		''' Ends a call's channel. A faulted channel can only be aborted. Under Mono aborting a
		''' channel, or closing one never opened, also disposes the cached factory's inner factory, so
		''' only an opened channel is closed and a new one is left.
		''' </summary>
		Friend Shared Sub CloseOrAbort(ByVal channel As IClientChannel)
			If channel IsNot Nothing AndAlso channel.State = CommunicationState.Faulted Then
				channel.Abort()
			ElseIf channel IsNot Nothing AndAlso channel.State = CommunicationState.Opened Then
				channel.Close()
			End If
		End Sub

		Private Function SignedOnUserLogin() As String
			Dim user As String = String.Empty
			Try
				user = System.Threading.Thread.CurrentPrincipal.Identity.Name

				If String.IsNullOrEmpty(user) Then
					user = System.Security.Principal.WindowsIdentity.GetCurrent.Name
					DebugUtils.Trace("Diamond.Common.Services", ClassName, "SignedOnUserLogin", "Thread User Blank")
				End If

				DebugUtils.Trace("Diamond.Common.Services", ClassName, "SignedOnUserLogin", "SignedonUser = " & user)

				Dim slash As Integer = user.IndexOf("\")
				If slash > 0 Then
					user = user.Substring(slash + 1).Trim
				End If
			Catch ex As Exception
				user = String.Empty
			End Try
			Return user
		End Function

		Private Function SignedOnUserDomain() As String
			Dim user As String = String.Empty
			Try
				user = System.Threading.Thread.CurrentPrincipal.Identity.Name
				If String.IsNullOrEmpty(user) Then
					user = System.Security.Principal.WindowsIdentity.GetCurrent.Name
				End If
				Dim slash As Integer = user.IndexOf("\")
				If slash > 0 Then
					user = user.Substring(0, slash).Trim
				Else
					user = String.Empty
				End If
			Catch ex As Exception
				user = String.Empty
			End Try
			Return user
		End Function

		''' <summary>
		''' Gets and returns a business object that can be used to execute methods in 
		''' the business layer.  This Factory Pattern makes testing possible by abstracting
		''' the creation of these classes into this base class.
		''' </summary>
		Public Function GetBusinessObjectInternal(Of T)(ByVal endPointConfigurationName As String, ByVal assemblyName As String,
			ByVal objectName As String, ByVal methodName As String, ByVal ParamArray genericParameterTypes() As Type) As Object
			'-------------------------------------------------------------------------------------------
			Dim result As Object = Nothing

			DebugUtils.Trace("UseWCF=" & CStr(ProxyUtility.UseWCF) & " " & endPointConfigurationName & ":" & assemblyName & ":" & objectName & ":" & methodName)

			If ProxyUtility.UseWCF Then
				Try
					' The lock covers the cache and the temporary change to the shared factory's
					' address; releasing it earlier would let another call get a channel carrying
					' the wrong method name.
					SyncLock cacheLock
						Dim factory As ChannelFactory = channelFactory(Of T)(endPointConfigurationName)
						Dim defaultEndPointAddress As EndpointAddress = factory.Endpoint.Address
						Try
							Dim requestHashCode As String = String.Empty
							If System.Web.HttpContext.Current IsNot Nothing AndAlso System.Web.HttpContext.Current.Session IsNot Nothing AndAlso ProxyUtility.AddRequestHashCodeToServiceUrl Then
								' Example: "<endpoint>?id=12345-Method=UpdateWebUser"; without a
								' session or the setting it becomes
								' "<endpoint>?-Method=UpdateWebUser".
								requestHashCode = "id=" + CStr(System.Web.HttpContext.Current.Request.GetHashCode)
							End If
							'Send the method name on the Uri, it will increase visibility on the server side when logging requests from Fiddler.
							factory.Endpoint.Address = New EndpointAddress(String.Format("{0}?{1}-Method={2}", defaultEndPointAddress.Uri.ToString, requestHashCode, methodName))
							result = DirectCast(factory, ChannelFactory(Of T)).CreateChannel()
						Finally
							' Restores the configured address so the next caller starts from it,
							' even if CreateChannel throws.
							factory.Endpoint.Address = defaultEndPointAddress
						End Try

						Dim context As IContextChannel = CType(result, IContextChannel)
						If Me.OperationTimeout > 0 Then
							' OperationTimeout is in minutes: a value of 5 gives a five-minute
							' timeout; zero leaves the configured timeout.
							context.OperationTimeout = New TimeSpan(0, OperationTimeout, 0)
						End If
					End SyncLock
				Catch ex As Exception
					DebugUtils.Trace("Error Getting WCF interface for " & endPointConfigurationName & " " & ex.Message)
					If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
						Throw New Exception(ex.Message, ex)
					End If
				End Try
			Else
				Dim assembly As System.Reflection.Assembly = System.Reflection.Assembly.Load(assemblyName)

				' For generic services, the open type name is built as, for example, "Ns.Svc`2,
				' AssemblyName" for two type arguments.
				If genericParameterTypes.Count > 0 Then
					' Generates the fully qualified type name: 
					Dim typeName As String = System.Reflection.Assembly.CreateQualifiedName(assemblyName, objectName & "`" & genericParameterTypes.Length.ToString())
					Dim genericType As Type = Type.GetType(typeName)

					Dim rt As Type = genericType.MakeGenericType(genericParameterTypes)
					result = Activator.CreateInstance(rt)
				Else
					' Assembly.CreateInstance returns Nothing when the type is not found, which
					' Execute then meets inside its exception handling.
					result = assembly.CreateInstance(objectName)
				End If
			End If
			Return result
		End Function


		''' <summary>
		''' Shared by every proxy and keyed only by endpoint configuration name, so each name must
		''' map to one contract type; a second type under the same name fails the DirectCast in
		''' GetBusinessObjectInternal.
		''' </summary>
		Friend Shared m_channelFactoryCache As New Dictionary(Of String, ChannelFactory)
		Private Shared cacheLock As New Object

		Public Overloads Function channelFactory(Of T)(ByVal endPointConfigurationName As String) As ChannelFactory
			'-----------------------------------------------------------------------------------------------------------------------------------
			Dim result As ChannelFactory
			' Callers must hold cacheLock, because the dictionary is not synchronized.
			If m_channelFactoryCache.ContainsKey(endPointConfigurationName) Then
				result = m_channelFactoryCache(endPointConfigurationName)
			Else
				result = New ChannelFactory(Of T)(endPointConfigurationName)
				m_channelFactoryCache.Add(endPointConfigurationName, result)
			End If

			' A closed, closing or faulted factory cannot create channels, so it is replaced in
			' the cache.
			If result Is Nothing Or result.State = CommunicationState.Closed Or result.State = CommunicationState.Closing Or result.State = CommunicationState.Faulted Then
				result = New ChannelFactory(Of T)(endPointConfigurationName)
				m_channelFactoryCache(endPointConfigurationName) = result
			End If
			Return result
		End Function

		Protected Overridable Sub Dispose(ByVal disposing As Boolean)
			If Not Me.disposedValue Then
				If disposing Then
				End If
			End If
			Me.disposedValue = True
		End Sub

		Private disposedValue As Boolean = False        ' To detect redundant calls

		' This code added by Visual Basic to correctly implement the disposable pattern.
		Public Sub Dispose() Implements IDisposable.Dispose
			' Do not change this sub. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
			Dispose(True)
			GC.SuppressFinalize(Me)
		End Sub

		Protected MustOverride Function GetBusinessObject(ByVal methodName As String) As Object
	End Class
End Namespace
