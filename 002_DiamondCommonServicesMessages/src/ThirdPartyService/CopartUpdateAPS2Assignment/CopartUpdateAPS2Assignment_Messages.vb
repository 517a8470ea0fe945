' Defines the messages for updating an assignment. The request carries a claim control vehicle
' plus three numeric selectors, and the response mirrors the cancellation response with
' transmission records, the vehicle and a success flag. Every numeric and Boolean member is
' omitted from the wire when it holds its default, so zero and False cannot be told apart from
' unset. Reference members are created lazily by their getters, which also means that reading them
' before sending puts empty objects on the wire.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.Copart

Namespace ThirdPartyService.CopartUpdateAPS2Assignment

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The getter below replaces Nothing with a new empty vehicle, so the service side can read
        ''' its members without a null check even when the caller sent none.
        ''' </summary>
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
        Private m_ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
        ''' <summary>
        ''' As a Byte this number is limited to 0 through 255. A value of 0 is not written, but it
        ''' still arrives as 0 because that is the field's default.
        ''' </summary>
        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)> _
        Private m_SalvageAuctionNum As Byte
        ''' <summary>
        ''' Zero is the default and is not written. A receiver sees 0 whether the caller chose 0 or
        ''' left it unset: CompanyId = 0 and an untouched CompanyId both arrive as 0.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Private m_CompanyId As Integer
        ''' <summary>
        ''' Follows the same default rule as CompanyId.
        ''' </summary>
        <DataMember(Name:="AuctionTypeId", EmitDefaultValue:=False)> _
        Private m_AuctionTypeId As Integer

        Public Property ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        Public Property SalvageAuctionNum As Byte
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
            Set(ByVal value As Integer)
                m_CompanyId = value
            End Set
        End Property

        Public Property AuctionTypeId As Integer
            Get
                Return m_AuctionTypeId
            End Get
            Set(ByVal value As Integer)
                m_AuctionTypeId = value
            End Set
        End Property

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Response members follow the same omission rule: a Nothing collection or vehicle is left
        ''' out, and the receiver's getters then supply empty instances.
        ''' </summary>
        <DataMember(Name:="CopartTransmissions", EmitDefaultValue:=False)> _
        Private m_CopartTransmissions As InsCollection(Of CopartTransmission)
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
        Private m_ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        Public Property CopartTransmissions() As InsCollection(Of CopartTransmission)
            Get
                If m_CopartTransmissions Is Nothing Then
                    m_CopartTransmissions = New InsCollection(Of CopartTransmission)
                End If
                Return m_CopartTransmissions
            End Get
            Set(ByVal value As InsCollection(Of CopartTransmission))
                m_CopartTransmissions = value
            End Set
        End Property

        Public Property ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        ''' <summary>
        ''' Success defaults to False, so only a True result is actually transmitted.
        ''' </summary>
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' These hooks are empty, so nothing is normalised before or after serialization, unlike
        ''' the payloads that turn blank strings into Nothing.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="CopartUpdateAPS2Assignment.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopartUpdateAPS2Assignment.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
