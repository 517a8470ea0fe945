' Route holds the settings for one web route: its identity, login and access flags, page and
' display options, and the workflows it contains. The identity and flag fields carry DataMember
' attributes, and their setters pass changes through SetFieldValue. Workflows, RouteType and the
' automatic properties are stored without it. The serialization callbacks work as a pair around
' each serialize call to handle a blank Route, and the workflow methods build per-route keys from
' RouteId.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Web
Imports Diamond.Common.Objects.Interfaces.Web

Namespace Objects.Web.RouteConfiguration

    <Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Partial Public Class Route
        Inherits InsObject
        Implements IWorkflowContainer

        <DataMember(Name:="RouteId", EmitDefaultValue:=False)> Protected m_RouteId As Integer
        <DataMember(Name:="Route", EmitDefaultValue:=False)> Protected m_Route As String
        <DataMember(Name:="DisableAutomaticLogin", EmitDefaultValue:=False)> Protected m_DisableAutomaticLogin As Boolean
        <DataMember(Name:="Disabled", EmitDefaultValue:=False)> Protected m_Disabled As Boolean
        <DataMember(Name:="RouteType", EmitDefaultValue:=False)> Protected m_RouteType As RouteType
        <DataMember(Name:="ForgotPasswordEmailAddress", EmitDefaultValue:=False)> Protected m_ForgotPasswordEmailAddress As String
        <DataMember(Name:="Workflows", EmitDefaultValue:=False)> Protected m_Workflows As InsCollection(Of WebWorkflow)

        ''' <summary>
        ''' The route type is fixed here, since RouteType has no setter. Only ConsumerQuoting routes
        ''' start with ShowQuickPolicyLookup off. DataContractSerializer does not run constructors,
        ''' so these defaults do not apply to deserialized instances.
        ''' </summary>
        Public Sub New(ByVal routeType As RouteType)
            m_RouteType = routeType
            Me.ShowContactUs = True
            Me.AllowEmbed = False
            Me.AdditionalTransactionInfoLabelText = "Additional Transaction Info"

            Select Case Me.RouteType
                Case Enums.Web.RouteType.ConsumerQuoting
                    Me.ShowQuickPolicyLookup = False
                Case Else
                    Me.ShowQuickPolicyLookup = True
            End Select
        End Sub

        Public Property RouteId() As Integer
            Get
                Return m_RouteId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RouteId, value, "RouteId", True)
            End Set
        End Property

        Public Property Route() As String
            Get
                Return m_Route
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Route, value, "Route", True)
            End Set
        End Property

        Public Property DisableAutomaticLogin() As Boolean
            Get
                Return m_DisableAutomaticLogin
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DisableAutomaticLogin, value, "DisableAutomaticLogin", True)
            End Set
        End Property

        Public Property Disabled() As Boolean
            Get
                Return m_Disabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Disabled, value, "Disabled", True)
            End Set
        End Property

        Public ReadOnly Property RouteType() As RouteType
            Get
                Return m_RouteType
            End Get
        End Property

        Public Property ForgotPasswordEmailAddress() As String
            Get
                Return m_ForgotPasswordEmailAddress
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ForgotPasswordEmailAddress, value, "ForgotPasswordEmailAddress", True)
            End Set
        End Property

        Public Property AlternativeRoutes As InsCollection(Of AlternativeRoute)

        Public Property WebPageTitle As String
        Public Property ShowContactUs As Boolean
        Public Property CSS As String
        Public Property Theme As Theme.Theme
        Public Property HomePageTitle() As String
        Public Property HomePageAssembly() As String
        Public Property CompanyId() As Integer
        Public Property UseLegacyMasterPage As Boolean
        Public Property DisplayTextInUpperCase As Boolean
        Public Property ShowQuickPolicyLookup() As Boolean
        Public Property SessionTimeout() As Integer
        Public Property UnsupportedBrowsers As InsCollection(Of UnsupportedBrowser)
        Public Property ShowAdditionalTransactionInfo As Boolean
        Public Property AdditionalTransactionInfoLabelText() As String
        Public Property WorkflowConfigname As String

        Public Property UseFinalizeWorkflowForAgencyBill As Boolean
        Public Property AllowEmbed As Boolean
        Public Property DoNotAcquireOnBridgedPolicy As Boolean
        Public Property ChatQueue As String

        ''' <summary>
        ''' Unlike the other backing-field properties, this setter assigns the collection directly
        ''' instead of going through SetFieldValue.
        ''' </summary>
        Public Property Workflows() As InsCollection(Of WebWorkflow)
            Get
                Return m_Workflows
            End Get
            Set(ByVal value As InsCollection(Of WebWorkflow))
                m_Workflows = value
            End Set
        End Property

        ''' <summary>
        ''' The cache key is the same string as the workflow path, so the two change together.
        ''' </summary>
        Public Function GetWorkflowCacheKey(workflow As WebWorkflow) As String Implements IWorkflowContainer.GetWorkflowCacheKey
            Return GetWorkflowPath(workflow)
        End Function

        ''' <summary>
        ''' Combines the owning route's id with the workflow id, so equal workflow ids under
        ''' different routes get distinct paths. For example, RouteId 5 and WebWorkflowId 12 give
        ''' "r5w12". A Nothing workflow throws here.
        ''' </summary>
        Public Function GetWorkflowPath(workflow As WebWorkflow) As String Implements IWorkflowContainer.GetWorkflowPath
            Return String.Format("r{0}w{1}", RouteId, workflow.WebWorkflowId)
        End Function

        ''' <summary>
        ''' An empty or whitespace Route becomes Nothing, so EmitDefaultValue:=False leaves it out
        ''' of the output.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_Route) Then
                m_Route = Nothing
            End If
        End Sub

        ''' <summary>
        ''' Restores an empty string after serializing. A Route that held only whitespace therefore
        ''' ends up as String.Empty on the live object, not its earlier value.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
            If m_Route Is Nothing Then
                m_Route = String.Empty
            End If
        End Sub

        ''' <summary>
        ''' A Route omitted from the input is read as Nothing and is normalized to String.Empty,
        ''' which matches the state after OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
            If m_Route Is Nothing Then
                m_Route = String.Empty
            End If
        End Sub

    End Class

End Namespace
