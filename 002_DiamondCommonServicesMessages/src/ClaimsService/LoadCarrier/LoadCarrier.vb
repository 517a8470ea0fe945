' Requests one claim carrier by id and returns it as a ClaimCarrier object. Each side is wrapped
' in a named message contract.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadCarrier
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A carrier id of 0 is not written, and the receiver reads 0.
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
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Written as ClaimCarrier while the property is named Carrier, so callers must use the
        ''' element name ClaimCarrier.
        ''' </summary>
        <DataMember(Name:="ClaimCarrier", EmitDefaultValue:=False)>
        Private m_Carrier As Global.Diamond.Common.Objects.Claims.ClaimCarrier

        ''' <summary>
        ''' Constructed with an empty carrier so a handler can set its fields directly.
        ''' Deserialization skips this constructor, so a reply whose carrier was omitted yields
        ''' Nothing on the receiving side.
        ''' </summary>
        Public Sub New()
            m_Carrier = New Global.Diamond.Common.Objects.Claims.ClaimCarrier
        End Sub
        Public Property Carrier() As Global.Diamond.Common.Objects.Claims.ClaimCarrier
            Get
                Return m_Carrier
            End Get
            Set(ByVal Value As Global.Diamond.Common.Objects.Claims.ClaimCarrier)
                m_Carrier = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="LoadCarrier.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCarrier.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
