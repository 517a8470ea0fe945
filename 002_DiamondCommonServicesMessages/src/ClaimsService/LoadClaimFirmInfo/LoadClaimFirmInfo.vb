' Declares the messages for loading one claim firm by its id. The request carries ClaimFirmId and
' the response carries a single Firm, and both are wrapped through RequestBase and ResponseBase.
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization

#Region "Namespace: LoadClaimFirmInfo"

Namespace ClaimsService.LoadClaimFirmInfo

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The firm id is not written when it is 0.
        ''' </summary>
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
        Private m_ClaimFirmId As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimFirmId As Integer
            Get
                Return Me.m_ClaimFirmId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimFirmId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers Firm with the serializer for the Firm member.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Firm))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Firm", EmitDefaultValue:=False)>
        Private m_Firm As Firm

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' When the field is Nothing, the getter creates an empty Firm, so it never returns
        ''' Nothing. Reading the property before sending therefore places an empty Firm in the
        ''' response.
        ''' </summary>
        Public Property Firm As Firm
            Get
                If m_Firm Is Nothing Then
                    m_Firm = New Firm
                End If
                Return Me.m_Firm
            End Get
            Set(value As Firm)
                Me.m_Firm = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimFirmInfoRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmInfo.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimFirmInfoResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmInfo.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
