' Declares the LoadDashboardNegotiations messages. The request carries one users id. The response
' returns two collections, one of ClaimNegotiation items and one of ClaimPIPNegotiation items.
' Request and Response wrap them under fixed wrapper names.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature

Namespace ClaimsService.LoadDashboardNegotiations

    Public Class RequestData
        Inherits RequestDataBase

#Region "Member Declarations"
        ''' <summary>
        ''' At class level, Dim declares a Private field, so UsersId is reachable only through the
        ''' property.
        ''' </summary>
        <DataMember(Name:="UsersId")> _
        Dim m_UsersId As Integer

#End Region

#Region "Properties"
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(value As Integer)
                m_UsersId = value
            End Set
        End Property
#End Region

    End Class

    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Member Declarations"
        ''' <summary>
        ''' The two negotiation kinds come back in separate collections, so a caller reads both
        ''' properties to see both kinds. Dim makes each field Private.
        ''' </summary>
        <DataMember(Name:="ClaimNegotiations")> _
        Dim m_ClaimNegotiations As InsCollection(Of ClaimNegotiation)
        <DataMember(Name:="ClaimPIPNegotiations")> _
        Dim m_ClaimPIPNegotiations As InsCollection(Of ClaimPIPNegotiation)
#End Region

#Region "Properties"

        Public Property ClaimNegotiations() As InsCollection(Of ClaimNegotiation)
            Get
                Return m_ClaimNegotiations
            End Get
            Set(value As InsCollection(Of ClaimNegotiation))
                m_ClaimNegotiations = value
            End Set
        End Property

        Public Property ClaimPIPNegotiations() As InsCollection(Of ClaimPIPNegotiation)
            Get
                Return m_ClaimPIPNegotiations
            End Get
            Set(value As InsCollection(Of ClaimPIPNegotiation))
                m_ClaimPIPNegotiations = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadDashboardNegotiations.Request")>
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadDashboardNegotiations.Response")>
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class
End Namespace
