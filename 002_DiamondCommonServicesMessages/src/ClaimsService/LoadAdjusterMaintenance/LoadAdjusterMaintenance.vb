' Loads the carrier adjusters for one claim carrier for maintenance screens. The carrier id in the
' request is the only filter, and the reply returns an InsCollection of CarrierAdjuster with that
' type registered as known, inside the named message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadAdjusterMaintenance
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The ClaimCarrierId is the key
        ''' </summary>
        <DataMember(Name:="ClaimCarrierId", EmitDefaultValue:=False)>
        Private m_ClaimCarrierId As Long

        Public Property ClaimCarrierId() As Long
            Get
                Return m_ClaimCarrierId
            End Get
            Set(ByVal Value As Long)
                Me.m_ClaimCarrierId = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(CarrierAdjuster))>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' Sent under the singular element name ClaimAdjuster although it holds a collection. Only
        ''' this Name matters on the wire, not the property name.
        ''' </summary>
        <DataMember(Name:="ClaimAdjuster", EmitDefaultValue:=False)>
        Private m_CarrierAdjuster As InsCollection(Of CarrierAdjuster)

        ''' <summary>
        ''' An empty collection lets a handler fill the list without a null check. A received reply
        ''' whose list was omitted leaves the field Nothing, because deserialization bypasses this
        ''' constructor.
        ''' </summary>
        Public Sub New()
            m_CarrierAdjuster = New InsCollection(Of CarrierAdjuster)
        End Sub
        Public Property CarrierAdjuster() As InsCollection(Of CarrierAdjuster)
            Get
                Return m_CarrierAdjuster
            End Get
            Set(ByVal Value As InsCollection(Of CarrierAdjuster))
                m_CarrierAdjuster = Value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadAdjusterMaintenance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAdjusterMaintenance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
