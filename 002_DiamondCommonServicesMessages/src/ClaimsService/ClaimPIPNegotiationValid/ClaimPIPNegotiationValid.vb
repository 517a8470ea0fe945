' Declares the ClaimPIPNegotiationValid messages. The request carries one ClaimPIPNegotiation
' object to check, and the response returns a DiamondValidation object. Each data class is wrapped
' by its own message contract under a fixed wrapper name.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace ClaimsService.ClaimPIPNegotiationValid
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' The wire name is ClaimNegotiation even though the field holds a ClaimPIPNegotiation.
        ''' Peers match on that name, so changing it changes the contract. A Nothing value is
        ''' omitted.
        ''' </summary>
        <DataMember(name:="ClaimNegotiation", EmitDefaultValue:=False)> _
        Private m_ClaimPIPNegotiation As Diamond.Common.Objects.Claims.Feature.ClaimPIPNegotiation

#End Region

#Region "Properties"
        Public Property ClaimPIPNegotiation() As Diamond.Common.Objects.Claims.Feature.ClaimPIPNegotiation
            Get
                Return m_ClaimPIPNegotiation
            End Get
            Set(value As Diamond.Common.Objects.Claims.Feature.ClaimPIPNegotiation)
                m_ClaimPIPNegotiation = value
            End Set
        End Property
#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits Services.Messages.ResponseDataBase

#Region "Member Declarations"
        <DataMember(name:="DiamondValidation", EmitDefaultValue:=False)> _
        Private m_DiamondValidation As Diamond.Common.Objects.DiamondValidation
#End Region

#Region "Construction"
        ''' <summary>
        ''' The field gets a fresh DiamondValidation only when the response is built with New.
        ''' Deserialization skips constructors, so an omitted member leaves it Nothing on the
        ''' receiving side.
        ''' </summary>
        Public Sub New()
            m_DiamondValidation = New Diamond.Common.Objects.DiamondValidation
        End Sub

        Public Property DiamondValidation() As Diamond.Common.Objects.DiamondValidation
            Get
                Return m_DiamondValidation
            End Get
            Set(value As Diamond.Common.Objects.DiamondValidation)
                m_DiamondValidation = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ClaimPIPNegotiationValid.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="ClaimPIPNegotiationValid.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
