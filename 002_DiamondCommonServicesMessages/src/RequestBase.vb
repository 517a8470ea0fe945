Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

''' <summary>
''' Base request message
''' </summary>
<Serializable()>
<MessageContract()>
<KnownType(GetType(DiamondValidation))>
<KnownType(GetType(ValidationItem))>
Public Class RequestBase
    Inherits MessageBase

#Region "Public Const"

#End Region 'Public Const

#Region "Declarations"

#End Region 'Declarations

#Region "Public Properties"

    ''' <summary>
    ''' The body member is the field, Protected because Mono's message-contract reader sees no
    ''' private member of a base class. The read-only property creates an empty
    ''' DiamondValidation on first read, so callers never receive Nothing and can change it only
    ''' through its members.
    ''' </summary>
    <MessageBodyMember(Name:="DiamondValidation")> Protected m_DiamondValidation As DiamondValidation
    Public ReadOnly Property DiamondValidation As DiamondValidation
        Get
            If m_DiamondValidation Is Nothing Then
                m_DiamondValidation = New DiamondValidation()
            End If
            Return m_DiamondValidation
        End Get
    End Property

    ''' <summary>
    ''' Both token members set an explicit Namespace, so their body elements keep that namespace
    ''' whatever namespace this class is in. Changing it changes the element callers must send.
    ''' </summary>
    Private m_IdentityToken As DiamondSecurityToken
    <MessageBodyMember(Namespace:="http://schemas.datacontract.org/2004/07/Diamond.Common.Services")>
    Public Property DiamondSecurityToken As DiamondSecurityToken
        Get
            Return m_IdentityToken
        End Get
        Set(ByVal value As DiamondSecurityToken)
            m_IdentityToken = value
        End Set
    End Property

    ''' <summary>
    ''' Carried as a plain string and stored exactly as given. This class does no parsing or
    ''' checking.
    ''' </summary>
    Private m_JWTIdentityToken As String
    <MessageBodyMember(Namespace:="http://schemas.datacontract.org/2004/07/Diamond.Common.Services")>
    Public Property DiamondTrustedSecurityToken As String
        Get
            Return m_JWTIdentityToken
        End Get
        Set(ByVal value As String)
            m_JWTIdentityToken = value
        End Set
    End Property

    Private m_TestConnectivityOnly As Boolean
    ''' <summary>
    ''' Tests whether the caller can connect to the web service. No processing will occur and no inner exceptions will be thrown.
    ''' </summary>
    <MessageBodyMember()>
    Public Property TestConnectivityOnly As Boolean
        Get
            Return m_TestConnectivityOnly
        End Get
        Set(ByVal value As Boolean)
            m_TestConnectivityOnly = value
        End Set
    End Property


#End Region 'Public Properties

#Region "Public Methods"
#End Region 'Public Methods

End Class
