' Wraps one remote order-handling operation for a System.ServiceModel client and holds its XML
' reply. ResponseEx carries a single ClientResponse and raises PropertyChanged whenever it is set.
' RiskXMLOrderHandlerClient offers handleRequest in two layers. The interface layer passes the
' handleRequest wrapper message straight to the channel. The convenience layer builds that wrapper
' from a bare Request and, for the synchronous call, unwraps ResponseEx from the reply.
Namespace Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.3752.0"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=True, [Namespace]:="urn:lnrisk:ws:wsinsurancerules:ruleplan@ver=1")> _
    Public Class ResponseEx
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' XmlSerializer fills this field through the public Response setter, so deserializing a
        ''' reply also raises PropertyChanged.
        ''' </summary>
        Private responseField As ClientResponse

        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)> _
        Public Property Response() As ClientResponse
            Get
                Return Me.responseField
            End Get
            Set(value As ClientResponse)
                Me.responseField = value
                ' There is no equality check, so every assignment notifies, even one with the same
                ' value. The string must match the property name for bound handlers to react.
                Me.RaisePropertyChanged("Response")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(propertyName As String)
            ' In VB, RaiseEvent does nothing when no handler is attached, so no null check is
            ' needed here.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
    Public Class RiskXMLOrderHandlerClient
        Inherits System.ServiceModel.ClientBase(Of Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.RiskXMLOrderHandler)
        Implements Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.RiskXMLOrderHandler

        ''' <summary>
        ''' Every constructor passes its arguments straight to ClientBase. The parameterless one
        ''' takes the endpoint for this contract from configuration.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub

        Public Sub New(endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub

        Public Sub New(endpointConfigurationName As String, remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(endpointConfigurationName As String, remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub

        Public Sub New(binding As System.ServiceModel.Channels.Binding, remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RiskXmlServiceObjects_RiskXMLOrderHandler_handleRequest(request As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest) As handleRequestResponse Implements RiskXMLOrderHandler.handleRequest
            ' MyBase.Channel is the proxy channel that ClientBase creates. The call blocks until
            ' the reply arrives, and service faults surface as exceptions thrown from here.
            Return MyBase.Channel.handleRequest(request)
        End Function

        Public Overloads Function handleRequest(Request As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.Request) As ResponseEx
            Dim inValue As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest = New Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest()
            inValue.Request = Request
            ' Casting Me to the interface sends the call to the interface implementation above
            ' instead of recursing into this same-named overload.
            Dim retVal As handleRequestResponse = CType(Me, RiskXMLOrderHandler).handleRequest(inValue)
            ' Only the ResponseEx member of the reply message reaches the caller.
            Return retVal.ResponseEx
        End Function

        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Public Function RiskXmlServiceObjects_RiskXMLOrderHandler_handleRequestAsync(request As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest) As System.Threading.Tasks.Task(Of handleRequestResponse) Implements RiskXMLOrderHandler.handleRequestAsync
            Return MyBase.Channel.handleRequestAsync(request)
        End Function

        ''' <summary>
        ''' Unlike the synchronous overload, this returns the task of the whole reply message, so
        ''' callers read ResponseEx themselves after awaiting.
        ''' </summary>
        Public Function handleRequestAsync(Request As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.Request) As System.Threading.Tasks.Task(Of handleRequestResponse)
            Dim inValue As Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest = New Global.Diamond.Common.Objects.ThirdParty.LexisNexis.RiskXmlServiceObjects.handleRequest()
            inValue.Request = Request
            Return CType(Me, RiskXMLOrderHandler).handleRequestAsync(inValue)
        End Function
    End Class

End Namespace
