' Wraps the policy service contract in a ClientBase proxy that forwards both search operations to
' the underlying channel. The constructors pick the endpoint: from configuration by name, with an
' optional address override, or from an explicit binding and address. The synchronous methods call
' the channel directly. The async methods run those same synchronous calls on the thread pool.
Imports System.CodeDom.Compiler
Imports System.ServiceModel

Namespace Objects.Claims.DC.Talrenix
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class PolicyServiceClient
    Inherits ClientBase(Of IPolicyService)
    Implements IPolicyService

    ''' <summary>
    ''' With no arguments, ClientBase looks up the endpoint for IPolicyService in the application
    ''' configuration.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Builds the endpoint entirely in code, so no configuration entry is needed.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    Public Function SummarySearch(ByVal request As SummarySearchRequest) As SummarySearchResponse Implements Diamond.Common.Objects.Claims.DC.Talrenix.IPolicyService.SummarySearch
        ' Blocks until the reply arrives. Faults and communication errors come back as exceptions
        ' from this call.
        Return MyBase.Channel.SummarySearch(request)
    End Function

    Public Function SummarySearchAsync(ByVal request As SummarySearchRequest) As Task(Of SummarySearchResponse) Implements Diamond.Common.Objects.Claims.DC.Talrenix.IPolicyService.SummarySearchAsync
        ' Runs the synchronous operation on a task: Mono's client does not pair a Task method with its operation.
        Return Task.Run(Function() MyBase.Channel.SummarySearch(request))
    End Function

    Public Function DetailSearch(ByVal request As DetailSearchRequest) As DetailSearchResponse Implements Diamond.Common.Objects.Claims.DC.Talrenix.IPolicyService.DetailSearch
        Return MyBase.Channel.DetailSearch(request)
    End Function

    Public Function DetailSearchAsync(ByVal request As DetailSearchRequest) As Task(Of DetailSearchResponse) Implements Diamond.Common.Objects.Claims.DC.Talrenix.IPolicyService.DetailSearchAsync
        ' The lambda captures the request object itself, so changing that object before the task
        ' runs alters what gets sent. Exceptions surface when the returned task is awaited.
        Return Task.Run(Function() MyBase.Channel.DetailSearch(request))
    End Function
End Class
End Namespace
