Imports Diamond.Common.Services.Messages
Imports System.Linq
Imports System.Reflection
Imports System.Runtime.Remoting.Messaging
Imports System.Runtime.Remoting.Proxies
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Diagnostics
Imports Diamond.Common.Utility
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies

#Region "Class TransparentProxyFactory (Of serviceType)"

  ''' <summary>
  ''' Routes every call made through the transparent proxy to an in-process business class chosen by
  ''' EndpointName. It supports Begin/End pairs by running the plain method on a delegate.
  ''' </summary>
  Public Class TransparentProxyFactory(Of serviceType As {IServiceBase})
    Inherits TransparentProxyFactory

#Region "Members"

#Region "Properties"


    ''' <summary>
    ''' Proxy exception policy name.
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Const DiamondCommonExceptionPolicy As String =
        "Diamond Common Exception Policy"


  ''' <summary>
  ''' Endpoint name token.
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected ReadOnly Property EndpointName() As String

    Get
        Return m_EndpointName
    End Get

  End Property

  ''' <summary>
  ''' The list of async delegates keyed off of the callback
  ''' </summary>
  ''' <value></value>
  ''' <returns></returns>
  ''' <remarks></remarks>
  Protected ReadOnly Property AsyncDelegateDictionary() As Dictionary(Of IAsyncResult, AsyncDelegate)
    Get
      If m_AsyncDelegateDictionary Is Nothing Then
        m_AsyncDelegateDictionary = New Dictionary(Of IAsyncResult, AsyncDelegate)
      End If
      Return m_AsyncDelegateDictionary
    End Get
  End Property

#End Region

#Region "Variables"

  ''' <summary>
  ''' Endpoint configuration name.
  ''' </summary>
  Private ReadOnly m_EndpointName As String

  ''' <summary>
  ''' Delegate for calling target methods asynchronously.
  ''' </summary>
  ''' <remarks></remarks>
  Protected Delegate Function AsyncDelegate() As Object

  ''' <summary>
  ''' The list of async delegates keyed off of the callback
  ''' </summary>
  ''' <remarks></remarks>
  Private m_AsyncDelegateDictionary As Dictionary(Of IAsyncResult, AsyncDelegate)

  ''' <summary>
  ''' Guards the list: the factory is shared, and a Begin call's callback remembers its delegate
  ''' on a thread-pool thread.
  ''' </summary>
  Private ReadOnly m_AsyncDelegateLock As New Object


  ''' <summary>
  ''' The name of the Diamond services assembly.
  ''' </summary>
  Private Const m_DiamondServicesAssemblyIdentifier As String =
      "Diamond.Services"

  ''' <summary>
  ''' The name of the Composer services assembly.
  ''' </summary>
  Private Const m_ComposerServicesAssemblyIdentifier As String =
      "Composer.Services"

#End Region

#End Region

#Region "Methods"

#Region "CTOR"

    ''' <summary>
    ''' Constructor.
    ''' </summary>
    ''' <param name="endpointName">The <see cref="EndpointConsts">Endpoint Name</see>
    ''' </param>
    ''' <remarks></remarks>
    Public Sub New(ByVal endpointName As String)

        ' The service type is handed to the base so the transparent proxy can be cast to
        ' serviceType in CreateTransparentProxy.
        MyBase.New(GetType(serviceType))

        'Set the endpoint name. This gives us the ability to select
        'the set of security credentials appropriate to the service.
        m_EndpointName = endpointName

    End Sub

#End Region

    ''' <summary>
    ''' Creates the transparent proxy.
    ''' </summary>
    ''' <returns>Returns the transparent proxy.</returns>
    ''' <remarks></remarks>
    Public Function CreateTransparentProxy() As serviceType

        Return CType(GetTransparentProxy(), serviceType)

    End Function

#Region "Invoke Methods"

#Region "Invoke"

    ''' <summary>
    ''' Gets the name of the services assembly.
    ''' </summary>
    Protected Overridable ReadOnly Property ServicesAssemblyIdentifier() As String
        Get

            ' By default, always use Diamond...
            Dim serviceTypeDerived As Type = GetType(serviceType)

            ' Matching is case-sensitive and checks both the type name and its namespace. Any
            ' other type goes to Diamond.Services.
            If (serviceTypeDerived.Name.Contains("Composer") OrElse serviceTypeDerived.Namespace.Contains("Composer")) Then
                Return m_ComposerServicesAssemblyIdentifier
            Else
                Return m_DiamondServicesAssemblyIdentifier
            End If

        End Get
    End Property

    Public Overrides Function Invoke(msg As IMessage) As IMessage

        Dim retMessage As IMessage = Nothing
        ' The benchmark is traced in Finally, so elapsed time is logged for failed calls too.
        Dim b As New Benchmark("ProxyWrapper", "Invoke", "", True, "Invoke")

        Try

            Dim mc As New MethodCall(msg)

            ' A new business class instance is created for every call, named
            ' {assembly}.{EndpointName}, e.g. Diamond.Services.PolicyService. CreateInstance is
            ' case-sensitive here and gives Nothing when no such class exists.
            Dim ar As Assembly = System.Reflection.Assembly.Load(ServicesAssemblyIdentifier)
            Dim asService As Object = ar.CreateInstance($"{ServicesAssemblyIdentifier}.{EndpointName}")

            'Invoke the method.
            Dim ret As Object = Nothing

            With mc

                ' Begin is tested first. End detection also looks at the first argument, which
                ' must be the IAsyncResult from the matching Begin call.
                If ProxyUtility.IsBeginAsyncPatternMethod(.MethodName, .MethodBase) Then

                    'Begin Async Method.
                    ret = BeginInvoke(.MethodName, .InArgs, asService)

                ElseIf ProxyUtility.IsEndAsyncPatternMethod(
                        .MethodName, .InArgs.FirstOrDefault()) Then

                    'End Async Method.
                    ret = EndInvoke(.MethodName, .InArgs, asService)

                Else

                    'Normal.
                    ret = Invoke(.MethodName, .InArgs, asService)

                End If

            End With

            retMessage = New ReturnMessage(ret,
                                           mc.Args,
                                           mc.ArgCount,
                                           mc.LogicalCallContext,
                                           mc)

        Catch ex As Exception

            ' HandleException decides by policy whether to rethrow. The new exception keeps only
            ' the message; the original type is reachable through InnerException.
            If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
                Throw New Exception(ex.Message, ex)
            End If

        Finally
            b.TraceElapsed("Finally")
        End Try

        Return retMessage

    End Function

    ''' <summary>
    ''' Invoke the target.
    ''' </summary>
    ''' <param name="methodName">The method name.</param>
    ''' <param name="inArgs">The incoming method arguments.</param>
    ''' <param name="businessClass">The Business Class.</param>
    ''' <returns>The results.</returns>
    ''' <remarks></remarks>
    Protected Overloads Function Invoke(ByVal methodName As String, ByVal inArgs() As Object, ByVal businessClass As Object) As Object

        Dim ret As Object = Nothing

        Try

          Dim devUtils = New DevelopUtils()
          Dim mi As MethodInfo

          With devUtils

            ' The caller's tokens are copied into DevelopUtils before the call, so the business
            ' method can read them.
            .DiamondSecurityToken = ProxyBase.DiamondSecurityToken
            .DiamondTrustedSecurityToken = ProxyBase.DiamondTrustedSecurityToken

            ' GetMethod by name alone throws AmbiguousMatchException if the business class
            ' overloads the name, and returns Nothing if the class lacks it.
            mi = businessClass.GetType.GetMethod(methodName)

            'Invoke the method, passing along the token.
            ret = mi.Invoke(businessClass, inArgs)

          End With

        Catch ex As Exception
            ' When the policy does not rethrow, the exception is dropped and Nothing is returned
            ' to the caller.
            If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
                Throw New Exception(ex.Message, ex)
            End If
        End Try

        Return ret

    End Function

#End Region

#Region "Begin and End Invoke"

  ''' <summary>
  ''' BeginInvoke the asynchronous target.
  ''' </summary>
  ''' <param name="methodName">The method name.</param>
  ''' <param name="inArgs">The incoming method arguments.</param>
  ''' <param name="businessClass">The Business Class.</param>
  ''' <returns>The asynchronous results.</returns>
  ''' <remarks></remarks>
  Protected Function BeginInvoke(ByVal methodName As String, ByVal inArgs() As Object, ByVal businessClass As Object) As IAsyncResult

    Dim result As IAsyncResult = Nothing

    Try

      'Get the reduced method name.
      Dim transformedMethodName As String = GetReducedMethodName(methodName)

      'Get the reduced parameter list.
      Dim reducedInArgs() As Object = Nothing
      Dim cb As AsyncCallback = Nothing
      Dim state As Object = Nothing
      ' Begin methods end with (AsyncCallback, state). Those two are stripped, so the plain method
      ' receives only its own arguments.
      GetAsyncBeginMethodArgs(inArgs, methodName, reducedInArgs, cb, state)

      'Get the invoke method based on the reduced method name.
      Dim mi As MethodInfo = businessClass.GetType.GetMethod(transformedMethodName)

      'Start the asynchronous method call.
      Dim del As AsyncDelegate = New AsyncDelegate(Function() BackgroundMethod(mi, businessClass, reducedInArgs))
      Dim remembered As Boolean = False

      ' The plain method runs on a thread-pool thread. On completion the call is remembered in the
      ' list before cb, if not Nothing, is called, so cb may call End; state is available through
      ' the IAsyncResult.
      result = del.BeginInvoke(Sub(ar)
                                 SyncLock m_AsyncDelegateLock
                                   If Not remembered Then AsyncDelegateDictionary(ar) = del
                                   remembered = True
                                 End SyncLock
                                 If cb IsNot Nothing Then cb(ar)
                               End Sub, state)

      'Remember this asynchronous call in the list, unless the callback has: its End may have run.

      SyncLock m_AsyncDelegateLock

        If AsyncDelegateDictionary.ContainsKey(result) Then

          'Add the wonky delegate back to the dictionary.
          AsyncDelegateDictionary(result) = del

        ElseIf Not remembered Then

          'We have no record of this async delegate, add it.
          AsyncDelegateDictionary.Add(result, del)

        End If

        remembered = True

      End SyncLock

    Catch ex As Exception
      If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
        Throw New Exception(ex.Message, ex)
      End If
    End Try

    Return result

  End Function

  ''' <summary>
  ''' EndInvoke the asynchronous target.
  ''' </summary>
  ''' <param name="methodName">The method name.</param>
  ''' <param name="inArgs">The incoming method arguments.</param>
  ''' <param name="businessClass">The Business Class.</param>
  ''' <returns>The asynchronous results.</returns>
  ''' <remarks></remarks>
  Protected Function EndInvoke(ByVal methodName As String, ByVal inArgs() As Object, ByVal businessClass As Object) As Object

    Dim ret As Object = Nothing

    Try

      'Get the IAsyncResult object.
      Dim ar As IAsyncResult = Nothing
      GetAsyncEndMethodArgs(inArgs, methodName, ar)

      'See if the async delegate is on our list.

      Dim del As AsyncDelegate = Nothing
      ' The dictionary belongs to this factory instance, so the IAsyncResult must come from a
      ' Begin call made through the same factory.
      SyncLock m_AsyncDelegateLock

        If Not AsyncDelegateDictionary.TryGetValue(ar, del) Then
          Throw New Exception(String.Format(
            "Begin{0} must be called before {1}.",
            GetReducedMethodName(methodName), methodName))
        End If

        AsyncDelegateDictionary.Remove(ar)

      End SyncLock

      ' Wait for the operation to complete if it hasn't
      ' End the async delegate.
      ret = del.EndInvoke(ar)

    Catch ex As Exception

      If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
        Throw New Exception(ex.Message, ex)
      End If

    End Try

    Return ret

  End Function

#Region "common methods"

  ''' <summary>
  ''' Called by the delegate function pointer to execute in the background.
  ''' This method is responsible for invoking the <paramref name="mi">method 
  ''' info</paramref> passing it the 
  ''' <paramref name="businessClass">interface</paramref> and the initial 
  ''' <paramref name="inArgs">incoming arguments</paramref>.
  ''' </summary>
  ''' <param name="mi">The method info.</param>
  ''' <param name="businessClass">The business class.</param>
  ''' <param name="inArgs">The incoming arguments.</param>
  ''' <returns>Returns the results of the asynchronous method call.</returns>
  ''' <remarks></remarks>
  Protected Function BackgroundMethod(ByVal mi As MethodInfo, ByVal businessClass As Object, ByVal inArgs() As Object) As Object

    Dim ret As Object = Nothing

    Try

        'Invoke the asunchronous method, passing along the token.
        Dim devUtils = New DevelopUtils()

        With devUtils
            ' This runs on the worker thread, so the tokens are set there rather than on the
            ' thread that called Begin.
            .DiamondSecurityToken = ProxyBase.DiamondSecurityToken
            .DiamondTrustedSecurityToken = ProxyBase.DiamondTrustedSecurityToken
        End With

        ret = mi.Invoke(businessClass, inArgs)

    Catch ex As Exception
      If ExceptionManagement.Utility.HandleException(ex, DiamondCommonExceptionPolicy) Then
        ' An exception rethrown here surfaces when the matching End method calls EndInvoke, where
        ' the same policy handles it again.
        Throw New Exception(ex.Message, ex)
      End If
    End Try

    Return ret

  End Function

  ''' <summary>
  ''' Gets the reduced name of a method.  This is to allow the use of Begin and End method implementations
  ''' for operations that have a request response pattern.  You may use this method instead of asynchronous
  ''' delegate processing.  If you do not, these methods should be implemented.  If you use the direct Proxy
  ''' ojbect you may call these methods directly.  They are not required through the dynamic proxy. Thus, they
  ''' still have to be implemented by the business logic class.
  ''' </summary>
  ''' <param name="methodName">The name of the method.</param>
  ''' <returns>Returns the method name reduced such that it is the same for the methods 
  ''' methodName, BeginmethodName, and EndmethodName.  If you use the direct proxy,
  ''' none of these methods changes names.  You have to choose if you want to completely implement
  ''' the Begin/End request response pattern methods of use the simpler Async approach of calling
  ''' the request response method directly.  The dynamic proxy still requires only the request response
  ''' pattern method be implemented.  The Begin/End methods are injected asynchronously.
  ''' </returns>
  ''' <remarks></remarks>
  Protected Function GetReducedMethodName(ByVal methodName As String) As String

    Dim ret As String = String.Empty

    ' Case-sensitive prefix test: BeginGetQuote and EndGetQuote both reduce to GetQuote. Names
    ' without either prefix are returned unchanged.
    If methodName.StartsWith("Begin") Then
      ret = methodName.Remove(0, "Begin".Length)
    ElseIf methodName.StartsWith("End") Then
      ret = methodName.Remove(0, "End".Length)
    Else
      ret = methodName
    End If

    Return ret

  End Function

  ''' <summary>
  ''' Gets the asynchronous state and callback reduced from the incoming argument list.
  ''' </summary>
  ''' <param name="args"></param>
  ''' <param name="methodName"></param>
  ''' <param name="reducedArgs"></param>
  ''' <param name="callback"></param>
  ''' <param name="asyncState"></param>
  ''' <remarks></remarks>
  Protected Sub GetAsyncBeginMethodArgs(ByVal args() As Object,
                                        ByVal methodName As String,
                                        ByRef reducedArgs() As Object,
                                        ByRef callback As AsyncCallback,
                                        ByRef asyncState As Object)

    Dim argList As New List(Of Object)(args)

    Dim count As Integer = argList.Count

    ' Fewer than two arguments cannot hold both the callback and the state.
    If count < 2 Then
      Throw New Exception(String.Format("Async pattern begin method [{0}] does not have the AsyncState and Callback parameters.", methodName))
    End If

    ' Example: arguments (quoteId, cb, state) give state, cb and the reduced arguments (quoteId).
    asyncState = argList(count - 1)
    callback = CType(argList(count - 2), AsyncCallback)

    ' A Nothing callback is allowed; the caller then has to wait on the IAsyncResult instead.
    If (callback IsNot Nothing) AndAlso (callback.GetType IsNot GetType(AsyncCallback)) Then
      Throw New Exception(String.Format("Async pattern begin method's [{0}] second to last parameter must be an Callback object with type of 'AsyncCallback'.", methodName))
    End If

    ' The last item is removed first, so index count - 2 still points at the callback.
    argList.RemoveAt(count - 1)
    argList.RemoveAt(count - 2)

    reducedArgs = argList.ToArray

  End Sub

  ''' <summary>
  ''' Gets the <see cref="IAsyncResult">asynchronous state</see> from the incoming argument list.
  ''' </summary>
  ''' <param name="args">The incoming argument list.</param>
  ''' <param name="methodName">The method name.</param>
  ''' <param name="ar">The <see cref="IAsyncResult">asynchronous state</see> object.</param>
  ''' <remarks></remarks>
  Protected Sub GetAsyncEndMethodArgs(
      ByVal args() As Object,
      ByVal methodName As String,
      ByRef ar As IAsyncResult)

    Dim argList As New List(Of Object)(args)

    Dim count As Integer = argList.Count

    ' End methods take only the IAsyncResult; the result comes back as the return value.
    If count <> 1 Then
      Throw New Exception(String.Format("Async pattern end method [{0}] does not have exactly one IAsyncResult parameter.", methodName))
    End If

    If (argList.First Is Nothing) Then
      Throw New ArgumentNullException(String.Format("Async pattern end method [{0}] must be passed exactly one IAsyncResult parameter, and it cannot be 'Nothing'.", methodName))
    End If

    If Not GetType(IAsyncResult).IsAssignableFrom(argList.First.GetType) Then
      Throw New Exception(String.Format("Async pattern end method's [{0}] only parameter must be an AsyncResult object with type of 'IAsyncResult'.", methodName))
    End If

    ar = CType(argList.First, IAsyncResult)


  End Sub


#End Region


#End Region

#End Region

#End Region

End Class


#End Region
End Namespace
