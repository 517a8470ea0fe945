' Defines the message contracts for sending a client's browser name and version, platform, mobile
' flag, IP address and a ForComposer flag to the service. The reply declares no members beyond
' those of ResponseDataBase. Request and Response wrap the data classes under the SaveBrowserInfo
' wrapper names. The four string members pass through serialization callbacks that drop blank
' values from the payload and restore missing ones as empty strings. The two Boolean members rely
' on EmitDefaultValue alone.
Namespace WebSiteService.SaveBrowserInfo
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Each string member here is written only when it is non-blank, because
        ''' OnSerializingMethod nulls out blank values first.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="BrowserName", EmitDefaultValue:=False)> _
        Private m_BrowserName As String
        ''' <summary>
        ''' Get and Set Browser Name
        ''' </summary>
        Public Property BrowserName() As String
            Get
                Return Me.m_BrowserName
            End Get
            Set(ByVal value As String)
                Me.m_BrowserName = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="BrowserVersion", EmitDefaultValue:=False)> _
        Private m_BrowserVersion As String
        ''' <summary>
        ''' Get and Set Browser Version
        ''' </summary>
        Public Property BrowserVersion() As String
            Get
                Return Me.m_BrowserVersion
            End Get
            Set(ByVal value As String)
                Me.m_BrowserVersion = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="ClientPlatform", EmitDefaultValue:=False)> _
        Private m_ClientPlatform As String
        ''' <summary>
        ''' Get and Set Client Platform
        ''' </summary>
        Public Property ClientPlatform() As String
            Get
                Return Me.m_ClientPlatform
            End Get
            Set(ByVal value As String)
                Me.m_ClientPlatform = value
            End Set
        End Property

        ''' <summary>
        ''' A False value is not written because of EmitDefaultValue:=False. The receiver gets False
        ''' either way, so only True actually travels in the payload.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsMobileDevice", EmitDefaultValue:=False)> _
        Private m_IsMobileDevice As Boolean
        ''' <summary>
        ''' Get and Set Is MobileDevice
        ''' </summary>
        Public Property IsMobileDevice() As Boolean
            Get
                Return Me.m_IsMobileDevice
            End Get
            Set(ByVal value As Boolean)
                Me.m_IsMobileDevice = value
            End Set
        End Property

        <System.Runtime.Serialization.DataMember(Name:="IPAddress", EmitDefaultValue:=False)> _
        Private m_IPAddress As String
        ''' <summary>
        ''' Get and Set IP Address
        ''' </summary>
        Public Property IPAddress() As String
            Get
                Return Me.m_IPAddress
            End Get
            Set(ByVal value As String)
                Me.m_IPAddress = value
            End Set
        End Property
        ''' <summary>
        ''' Follows the same rule as IsMobileDevice: False is omitted and reads back as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="ForComposer", EmitDefaultValue:=False)> _
        Private m_ForComposer As Boolean
        Public Property ForComposer() As Boolean
            Get
                Return Me.m_ForComposer
            End Get
            Set(ByVal value As Boolean)
                Me.m_ForComposer = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, each blank string member is set to Nothing so it is omitted. For
        ''' example, a BrowserVersion of "" and an IPAddress of " " are both left out, while a
        ''' BrowserName of "X" is written unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializingAttribute()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_BrowserName) Then
                Me.m_BrowserName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_BrowserVersion) Then
                Me.m_BrowserVersion = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ClientPlatform) Then
                Me.m_ClientPlatform = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_IPAddress) Then
                Me.m_IPAddress = Nothing
            End If
        End Sub
        ''' <summary>
        ''' After writing, every string member that is Nothing is reset to String.Empty. The sending
        ''' object keeps non-null values for these four properties, but a whitespace-only value is
        ''' now empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_BrowserName Is Nothing Then
                Me.m_BrowserName = String.Empty
            End If
            If Me.m_BrowserVersion Is Nothing Then
                Me.m_BrowserVersion = String.Empty
            End If
            If Me.m_ClientPlatform Is Nothing Then
                Me.m_ClientPlatform = String.Empty
            End If
            If Me.m_IPAddress Is Nothing Then
                Me.m_IPAddress = String.Empty
            End If
        End Sub
        ''' <summary>
        ''' After reading, any string member the sender omitted is Nothing and becomes String.Empty,
        ''' so the service gets non-null strings for all four.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If Me.m_BrowserName Is Nothing Then
                Me.m_BrowserName = String.Empty
            End If
            If Me.m_BrowserVersion Is Nothing Then
                Me.m_BrowserVersion = String.Empty
            End If
            If Me.m_ClientPlatform Is Nothing Then
                Me.m_ClientPlatform = String.Empty
            End If
            If Me.m_IPAddress Is Nothing Then
                Me.m_IPAddress = String.Empty
            End If
        End Sub
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' Declares no members of its own, so the reply holds only what ResponseDataBase defines.
    ''' </summary>
    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    ''' <summary>
    ''' The wrapper elements are named SaveBrowserInfo.Request and SaveBrowserInfo.Response, and
    ''' both ends must use these names.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveBrowserInfo.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveBrowserInfo.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
