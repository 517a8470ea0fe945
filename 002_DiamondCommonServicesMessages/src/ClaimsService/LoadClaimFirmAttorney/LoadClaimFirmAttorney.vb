' Declares the messages for loading one attorney of a claim firm. The request carries a firm id
' and an attorney id, and the response returns a single Attorney. Request and Response wrap these
' payloads through RequestBase and ResponseBase under the LoadClaimFirmAttorney wrapper names.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Claims.Claimant
Imports System.Runtime.Serialization

#Region "Namespace: LoadClaimFirmAttorney"

Namespace ClaimsService.LoadClaimFirmAttorney

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' Both ids are left out of the message when they are 0, and the receiver then reads them
        ''' as 0.
        ''' </summary>
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
        Private m_ClaimFirmId As Integer

        <DataMember(Name:="ClaimAttorneyId", EmitDefaultValue:=False)>
        Private m_ClaimAttorneyId As Integer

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

        Public Property ClaimAttorneyId As Integer
            Get
                Return Me.m_ClaimAttorneyId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimAttorneyId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept the Attorney object held in the Attorney member.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Attorney))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="Attorney", EmitDefaultValue:=False)>
        Private m_Attorney As Attorney

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' When the field is Nothing, the getter creates a new, empty Attorney, so it never returns
        ''' Nothing. Just reading the property before sending therefore puts an empty Attorney into
        ''' the response. Assigning Nothing is accepted, and the next read replaces it with a new
        ''' instance.
        ''' </summary>
        Public Property Attorney As Attorney
            Get
                If m_Attorney Is Nothing Then
                    m_Attorney = New Attorney
                End If
                Return Me.m_Attorney
            End Get
            Set(value As Attorney)
                Me.m_Attorney = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimFirmAttorneyRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmAttorney.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimFirmAttorneyResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimFirmAttorney.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
