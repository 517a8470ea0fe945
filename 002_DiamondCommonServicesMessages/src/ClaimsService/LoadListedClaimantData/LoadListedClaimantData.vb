' Declares the messages for loading one listed claimant by claim control id and claimant number,
' with the response returning a single Claimant object. Both payloads are wrapped through
' RequestBase and ResponseBase.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims
Imports System.Runtime.Serialization

#Region "Namespace: LoadListedClaimantData"

Namespace ClaimsService.LoadListedClaimantData

    ''' <summary>
    ''' Both ids are left out of the message when they are 0.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.m_ClaimantNum = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Unlike the other responses here that carry object types, this one declares no KnownType.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Claimant", EmitDefaultValue:=False)>
        Private m_claimant As Claimant.Claimant

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' Claimant.Claimant resolves through the imported Diamond.Common.Objects.Claims namespace.
        ''' The getter returns the field as it is, so it is Nothing until set and also when the
        ''' response omitted it.
        ''' </summary>
        Public Property Claimant As Claimant.Claimant
            Get
                Return Me.m_claimant
            End Get
            Set(ByVal value As Claimant.Claimant)
                Me.m_claimant = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadListedClaimantDataRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadListedClaimantData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadListedClaimantDataResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadListedClaimantData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
