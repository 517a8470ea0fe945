Option Strict On
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WCF
Imports System.ServiceModel

Namespace UtilityService.SaveEndpoint
    ''' <summary>
    ''' Sends a single endpoint to be saved; a Nothing endpoint is omitted from the message.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Endpoint", EmitDefaultValue:=False)> _
        Private m_Endpoint As WCFClientEndpoint

        Public Property Endpoint() As WCFClientEndpoint
            Get
                Return m_Endpoint
            End Get
            Set(value As WCFClientEndpoint)
                m_Endpoint = value
            End Set
        End Property
    End Class
    ''' <summary>Response data for SaveEndpoint.</summary>

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Endpoints", EmitDefaultValue:=False)> _
        Private m_Endpoints As InsCollection(Of WCFClientEndpoint)

        ''' <summary>
        ''' Same lazy creation as in LoadEndpoints. The getter never returns Nothing, and reading it
        ''' before serialization makes an empty collection go out as an element instead of being
        ''' omitted.
        ''' </summary>
        Public Property Endpoints() As InsCollection(Of WCFClientEndpoint)
            Get
                If m_Endpoints Is Nothing Then
                    m_Endpoints = New InsCollection(Of WCFClientEndpoint)()
                End If
                Return m_Endpoints
            End Get
            Set(value As InsCollection(Of WCFClientEndpoint))
                m_Endpoints = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveEndpoint.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ''' <summary>
        ''' Needed because the endpoint constructor below removes VB's implicit parameterless
        ''' constructor.
        ''' </summary>
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Puts the endpoint straight onto the base's RequestData, the same storage the Endpoint
        ''' property uses.
        ''' </summary>
        Public Sub New(ByVal endpoint As WCFClientEndpoint)
            MyBase.New()
            Me.RequestData.Endpoint = endpoint
        End Sub

        ''' <summary>
        ''' A pass-through to RequestData.Endpoint, so setting either one changes both views.
        ''' </summary>
        Public Property Endpoint() As WCFClientEndpoint
            Get
                Return Me.RequestData.Endpoint
            End Get
            Set(value As WCFClientEndpoint)
                Me.RequestData.Endpoint = value
            End Set
        End Property
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="SaveEndpoint.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ''' <summary>
        ''' Returns the collection held by ResponseData itself, so adding items through this
        ''' property changes the response payload.
        ''' </summary>
        Public Property Endpoints() As InsCollection(Of WCFClientEndpoint)
            Get
                Return Me.ResponseData.Endpoints
            End Get
            Set(value As InsCollection(Of WCFClientEndpoint))
                Me.ResponseData.Endpoints = value
            End Set
        End Property
    End Class
End Namespace
