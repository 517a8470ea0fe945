' Defines the messages for changing the status of one scheduled payment cycle. The request names
' the cycle by its id, together with the claim control id, claimant number and feature number,
' plus the status to apply. The response reports a single Success flag. The Request and Response
' classes only bind these payloads to WCF message contracts with fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.ChangeScheduledPaymentCycleStatus

    <DataContract()>
    Public Class RequestData : Inherits RequestDataBase

        ''' <summary>
        ''' Each identifier is an Int32 with EmitDefaultValue off, so any left at 0 never appears on
        ''' the wire.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Int32

        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Int32

        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Int32

        <DataMember(Name:="ClaimScheduledPaymentCycleId", EmitDefaultValue:=False)>
        Private m_ClaimScheduledPaymentCycleId As Int32

        ''' <summary>
        ''' The status enum is omitted when it holds its zero value, so a receiver cannot tell an
        ''' unset status from one whose underlying value is 0.
        ''' </summary>
        <DataMember(Name:="NewStatus", EmitDefaultValue:=False)>
        Private m_NewStatus As ClaimScheduledPaymentCycleStatus

#Region "Public Properties"

        Public Property ClaimControlId As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Int32)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimantNum As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(value As Int32)
                m_ClaimantNum = value
            End Set
        End Property

        Public Property ClaimFeatureNum As Int32
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(value As Int32)
                m_ClaimFeatureNum = value
            End Set
        End Property

        Public Property ClaimScheduledPaymentCycleId As Int32
            Get
                Return m_ClaimScheduledPaymentCycleId
            End Get
            Set(value As Int32)
                m_ClaimScheduledPaymentCycleId = value
            End Set
        End Property

        Public Property NewStatus As ClaimScheduledPaymentCycleStatus
            Get
                Return m_NewStatus
            End Get
            Set(value As ClaimScheduledPaymentCycleStatus)
                m_NewStatus = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' KnownType registers ScheduledPaymentCycle with the serializer for this contract.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(ScheduledPaymentCycle))>
    Public Class ResponseData : Inherits ResponseDataBase

        ''' <summary>
        ''' False is the Boolean default and is left out of the message. A missing element
        ''' deserializes as False, so the receiver sees the same value either way.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#Region "Public Properties"

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="ChangeScheduledPaymentCycleStatus.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="ChangeScheduledPaymentCycleStatus.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
