' Declares the ClaimNegotiationValidation messages. The request carries one ClaimNegotiation
' object and the response carries a DiamondValidation object with the outcome. Request and
' Response wrap these two data classes under fixed wrapper names, which client and service must
' share.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Namespace ClaimsService.ClaimNegotiationValidation
    <DataContract()> _
    Public Class RequestData
        Inherits Services.Messages.RequestDataBase

#Region "Member Declarations"

        ''' <summary>
        ''' A Nothing negotiation is omitted from the message and arrives as Nothing.
        ''' </summary>
        <DataMember(name:="ClaimNegotiation", EmitDefaultValue:=False)> _
        Private m_ClaimNegotiation As Diamond.Common.Objects.Claims.Feature.ClaimNegotiation

#End Region

#Region "Properties"
        Public Property ClaimNegotiation() As Diamond.Common.Objects.Claims.Feature.ClaimNegotiation
            Get
                Return m_ClaimNegotiation
            End Get
            Set(value As Diamond.Common.Objects.Claims.Feature.ClaimNegotiation)
                m_ClaimNegotiation = value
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
        ''' The constructor gives a response built in code a ready DiamondValidation to fill. The
        ''' data contract serializer does not run constructors when it reads a message, so a
        ''' received response whose member was left out holds Nothing here.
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

    <MessageContract(WrapperName:="ClaimNegotiationValidation.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)
    End Class


    <MessageContract(WrapperName:="ClaimNegotiationValidation.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)
    End Class

End Namespace
