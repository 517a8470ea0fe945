' Declares the messages for loading one claim personnel record by ClaimPersonnelId, with the
' response carrying a single ClaimPersonnel object. Both payloads are wrapped through RequestBase
' and ResponseBase.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Personnel

#Region "Namespace: LoadClaimPersonnelDisplay"

Namespace ClaimsService.LoadClaimPersonnelDisplay

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The id is left out of the message when it is 0.
        ''' </summary>
        <DataMember(Name:="ClaimPersonnelId", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelId As Integer

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        Public Property ClaimPersonnelId As Integer
            Get
                Return Me.m_ClaimPersonnelId
            End Get
            Set(ByVal value As Integer)
                Me.m_ClaimPersonnelId = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers ClaimPersonnel with the serializer for the ClaimPersonnelDisplay member.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ClaimPersonnel))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="ClaimPersonnelDisplay", EmitDefaultValue:=False)>
        Private m_ClaimPersonnelDisplay As ClaimPersonnel

#End Region

#Region " Constructors "

        Public Sub New()
            MyBase.New()
        End Sub

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' The getter returns the field unchanged. It is Nothing until set, and also after a
        ''' response that omitted the member, so callers must check for Nothing.
        ''' </summary>
        Public Property ClaimPersonnelDisplay As ClaimPersonnel
            Get
                Return Me.m_ClaimPersonnelDisplay
            End Get
            Set(ByVal value As ClaimPersonnel)
                Me.m_ClaimPersonnelDisplay = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' LoadClaimPersonnelDisplayRequest.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimPersonnelDisplay.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' LoadClaimPersonnelDisplayResponse.
    ''' </summary>
    <MessageContract(WrapperName:="LoadClaimPersonnelDisplay.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace

#End Region
