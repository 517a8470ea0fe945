' Asks for a list of adjusters filtered by a carrier id and an adjuster id, and returns them as
' ComboData2 entries in an InsCollection. ComboData2 is declared as a known type so the serializer
' accepts it inside the collection. Both data classes travel inside named request and response
' message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadAdjusterList
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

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
        ''' <summary>
        ''' Serialized as ClaimAdjusterId although the property is CarrierAdjusterId. The element
        ''' name is what callers must match, and a value of 0 is not written at all.
        ''' </summary>
        <DataMember(Name:="ClaimAdjusterId", EmitDefaultValue:=False)>
        Private m_CarrierAdjusterId As Long

        Public Property CarrierAdjusterId() As Long
            Get
                Return m_CarrierAdjusterId
            End Get
            Set(ByVal Value As Long)
                Me.m_CarrierAdjusterId = Value
            End Set
        End Property
    End Class

    <DataContract()>
    <KnownType(GetType(ComboData2))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AdjusterList", EmitDefaultValue:=False)>
        Private m_AdjusterList As InsCollection(Of ComboData2)

        ''' <summary>
        ''' Starts with an empty list so a handler can add items directly. After deserialization the
        ''' list is Nothing if the sender omitted it, because the serializer skips constructors.
        ''' </summary>
        Public Sub New()
            m_AdjusterList = New InsCollection(Of ComboData2)
        End Sub
        Public Property AdjusterList() As InsCollection(Of ComboData2)
            Get
                Return m_AdjusterList
            End Get
            Set(ByVal Value As InsCollection(Of ComboData2))
                m_AdjusterList = Value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAdjusterList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAdjusterList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
