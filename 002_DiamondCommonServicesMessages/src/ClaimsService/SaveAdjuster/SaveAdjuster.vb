' Sends one CarrierAdjuster to be saved and returns a save flag together with an adjuster id. Both
' data classes are wrapped in named request and response message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.SaveAdjuster
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The field initializer gives a new request an empty adjuster. Deserialization skips
        ''' initializers, so a received request that omitted the adjuster holds Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimCarrierAdjuster", EmitDefaultValue:=False)>
        Private m_ClaimCarrierAdjuster As New CarrierAdjuster
        Public Property ClaimCarrierAdjuster() As CarrierAdjuster
            Get
                Return m_ClaimCarrierAdjuster
            End Get
            Set
                m_ClaimCarrierAdjuster = Value
            End Set
        End Property

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Sent as IsSave, a shorter name than the property. A False value is omitted and reads
        ''' back as False.
        ''' </summary>
        <DataMember(Name:="IsSave", EmitDefaultValue:=False)>
        Private m_IsSaveClaimCarrierAdjuster As Boolean

        Public Property IsSaveClaimCarrierAdjuster() As Boolean
            Get
                Return m_IsSaveClaimCarrierAdjuster
            End Get
            Set
                m_IsSaveClaimCarrierAdjuster = Value
            End Set
        End Property

        ''' <summary>
        ''' An id of 0 is not written, so a reply without an id reads 0.
        ''' </summary>
        <DataMember(Name:="ClaimCarrierAdjusterId", EmitDefaultValue:=False)>
        Private m_ClaimCarrierAdjusterId As Integer

        Public Property ClaimCarrierAdjusterId() As Integer
            Get
                Return m_ClaimCarrierAdjusterId
            End Get
            Set
                m_ClaimCarrierAdjusterId = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="SaveAdjuster.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveAdjuster.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
