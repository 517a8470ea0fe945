' Adds a message inspector to every endpoint of a WCF service host, and lets configuration attach
' that behaviour. SecurityInspectorExtensionElement reports the behaviour type and creates a new
' SecurityInspectorBehavior when the host loads it. WCF then calls ApplyDispatchBehavior, which
' installs one new MessageSecurityInspector on every endpoint. The other two interface methods
' intentionally do nothing.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel.Channels
Imports System.ServiceModel.Dispatcher
Imports System.ServiceModel.Description
Imports System.ServiceModel.Configuration

Namespace Global.Diamond.Common.Services
  ''' <summary>
  ''' Apply this to every service class.
  ''' </summary>
  Public Class SecurityInspectorBehavior
    Implements IServiceBehavior

    Public Sub AddBindingParameters(ByVal serviceDescription As System.ServiceModel.Description.ServiceDescription, ByVal serviceHostBase As System.ServiceModel.ServiceHostBase, ByVal endpoints As System.Collections.ObjectModel.Collection(Of System.ServiceModel.Description.ServiceEndpoint), ByVal bindingParameters As System.ServiceModel.Channels.BindingParameterCollection) Implements IServiceBehavior.AddBindingParameters

    End Sub

    Public Sub ApplyDispatchBehavior(ByVal serviceDescription As System.ServiceModel.Description.ServiceDescription, ByVal serviceHostBase As System.ServiceModel.ServiceHostBase) Implements IServiceBehavior.ApplyDispatchBehavior
      ' The loop walks each channel dispatcher and then each endpoint inside it, so every endpoint
      ' receives its own inspector instance, and no instance is shared between endpoints.
      For Each channelDispatcher As ChannelDispatcher In serviceHostBase.ChannelDispatchers
        For Each endpoint As EndpointDispatcher In channelDispatcher.Endpoints
          endpoint.DispatchRuntime.MessageInspectors.Add(New Diamond.Common.Services.MessageSecurityInspector)
        Next
      Next
    End Sub

    Public Sub Validate(ByVal serviceDescription As System.ServiceModel.Description.ServiceDescription, ByVal serviceHostBase As System.ServiceModel.ServiceHostBase) Implements IServiceBehavior.Validate

    End Sub
  End Class

  Public Class SecurityInspectorExtensionElement
    Inherits BehaviorExtensionElement

    Public Overrides ReadOnly Property BehaviorType() As System.Type
      Get
        Return GetType(SecurityInspectorBehavior)
      End Get
    End Property

    Protected Overrides Function CreateBehavior() As Object
      Return New SecurityInspectorBehavior
    End Function

  End Class

End Namespace
