' Loads claim carriers for maintenance. The request adds no fields of its own to its base, and the
' reply returns an InsCollection of ClaimCarrier with that type registered as known, all inside
' named message contracts.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Claimant

Namespace ClaimsService.LoadCarrierMaintenance
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    <KnownType(GetType(Global.Diamond.Common.Objects.Claims.ClaimCarrier))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The element name is Claimcarriers with a lowercase c. XML names are case sensitive, so
        ''' callers must match this spelling exactly.
        ''' </summary>
        <DataMember(Name:="Claimcarriers", EmitDefaultValue:=False)>
        Private m_ClaimCarriers As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimCarrier)

        ''' <summary>
        ''' The sender gets a prefilled empty collection. A deserialized reply without the list
        ''' leaves it Nothing, since this constructor is not run on read.
        ''' </summary>
        Public Sub New()
            m_ClaimCarriers = New InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimCarrier)
        End Sub
        Public Property ClaimCarriers() As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimCarrier)
            Get
                Return m_ClaimCarriers
            End Get
            Set(ByVal Value As InsCollection(Of Global.Diamond.Common.Objects.Claims.ClaimCarrier))
                m_ClaimCarriers = Value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadCarrierMaintenance.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadCarrierMaintenance.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
