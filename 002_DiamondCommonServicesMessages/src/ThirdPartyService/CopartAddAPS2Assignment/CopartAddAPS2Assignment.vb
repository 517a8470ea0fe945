' Defines the request and reply messages for adding an APS2 assignment for a claim vehicle. The
' caller fills RequestData with the vehicle and numeric identifiers, and Request wraps it under
' the CopartAddAPS2Assignment.Request element. The reply returns the vehicle, a collection of
' transmissions and a success flag inside Response. Each DataMember sits on a private field, so
' serialization reads and writes the fields directly and bypasses the property getters.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.Copart
Imports Diamond.Common.Objects.Claims.ClaimControl


Namespace ThirdPartyService.CopartAddAPS2Assignment

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        ''' <summary>
        ''' Serialized straight from the field. A vehicle that was never set or read stays Nothing
        ''' and is left out, but merely reading the ClaimControlVehicle property first creates an
        ''' empty vehicle, which is then sent.
        ''' </summary>
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As ClaimControlVehicle

        ''' <summary>
        ''' A Byte holds 0 to 255. With EmitDefaultValue False a value of 0 is not written, and the
        ''' receiver still sees 0 because that is the field's default.
        ''' </summary>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Private m_SalvageAuctionNum As Byte

        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
        Private m_CompanyId As Integer

        <DataMember(Name:="AuctionTypeId", EmitDefaultValue:=False)>
        Private m_AuctionTypeId As Integer

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Lazy getter that never returns Nothing, so callers can set nested values without a null
        ''' check. Assigning Nothing clears the field until the next read recreates an empty
        ''' vehicle.
        ''' </summary>
        Public Property ClaimControlVehicle() As ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New ClaimControlVehicle()
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Byte)
                m_SalvageAuctionNum = value
            End Set
        End Property

        Public Property CompanyId As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property AuctionTypeId As Integer
            Get
                Return m_AuctionTypeId
            End Get
            Set(value As Integer)
                m_AuctionTypeId = value
            End Set
        End Property

#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "

        <DataMember(Name:="CopartTransmissions", EmitDefaultValue:=False)>
        Private m_CopartTransmissions As InsCollection(Of CopartTransmission)

        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As ClaimControlVehicle

        ''' <summary>
        ''' False is the default, so a false result is omitted from the message and reads back as
        ''' False on the other side. Only True is actually written.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

#End Region

#Region "Public Properties"
        ''' <summary>
        ''' Creates an empty collection on first read so callers can add transmissions directly. A
        ''' list that is never touched stays Nothing and is omitted from the reply.
        ''' </summary>
        Public Property CopartTransmissions() As InsCollection(Of CopartTransmission)
            Get
                If m_CopartTransmissions Is Nothing Then
                    m_CopartTransmissions = New InsCollection(Of CopartTransmission)()
                End If
                Return m_CopartTransmissions
            End Get
            Set(ByVal value As InsCollection(Of CopartTransmission))
                m_CopartTransmissions = value
            End Set
        End Property
        Public Property ClaimControlVehicle() As ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New ClaimControlVehicle()
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

#End Region

#Region " Constructors "
        Public Sub New()
        End Sub
#End Region

#Region " DataContract Serialization Event Handlers "
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class

    <MessageContract(WrapperName:="CopartAddAPS2Assignment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="CopartAddAPS2Assignment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class

End Namespace
