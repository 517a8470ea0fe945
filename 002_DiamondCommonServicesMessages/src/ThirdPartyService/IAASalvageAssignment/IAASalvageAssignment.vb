' Defines the payloads for a salvage assignment call. The request carries a claim vehicle, an
' auction number and a cancel flag, and the response returns a vehicle and a success flag.
' RequestBase or ResponseBase wraps each payload as a WCF message. The serializer reads the
' private fields marked DataMember, not the properties. So whether a vehicle is sent depends on
' the field, and merely reading the property creates an empty vehicle that will then be written.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.IAASalvageAssignment
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As Objects.Claims.ClaimControl.ClaimControlVehicle

        ''' <summary>
        ''' Reading this property never yields Nothing, because the first get creates an empty
        ''' vehicle and keeps it. If the property is never read or set, the field stays Nothing and,
        ''' with EmitDefaultValue off, the element is left out.
        ''' </summary>
        Public Property ClaimControlVehicle() As Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then m_ClaimControlVehicle = New Objects.Claims.ClaimControl.ClaimControlVehicle
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        <DataMember(Name:="SalvageAuctionNum", EmitDefaultValue:=False)>
        Private m_SalvageAuctionNum As Byte

        ''' <summary>
        ''' A Byte holds 0 through 255. Since 0 counts as the default, an unset number is omitted
        ''' and the receiver reads 0 again.
        ''' </summary>
        Public Property SalvageAuctionNum() As Byte
            Get
                Return m_SalvageAuctionNum
            End Get
            Set(ByVal value As Byte)
                m_SalvageAuctionNum = value
            End Set
        End Property

        <DataMember(Name:="CancelAssignment", EmitDefaultValue:=False)>
        Private m_CancelAssignment As Boolean

        ''' <summary>
        ''' False is the default and is not written, so the receiver cannot tell false from absent;
        ''' only true travels.
        ''' </summary>
        Public Property CancelAssignment() As Boolean
            Get
                Return m_CancelAssignment
            End Get
            Set(ByVal value As Boolean)
                m_CancelAssignment = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As Objects.Claims.ClaimControl.ClaimControlVehicle

        Public Property ClaimControlVehicle() As Objects.Claims.ClaimControl.ClaimControlVehicle
            Get
                ' This uses the same lazy creation as the request, so a response deserialized
                ' without this element still returns a new empty vehicle on first read.
                If m_ClaimControlVehicle Is Nothing Then m_ClaimControlVehicle = New Objects.Claims.ClaimControl.ClaimControlVehicle
                Return m_ClaimControlVehicle
            End Get
            Set(ByVal value As Objects.Claims.ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        ''' <summary>
        ''' A false Success is omitted like any default Boolean, so a response that never sets it
        ''' reads as false on the other end.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        '***********************************************************************
        '* Serialization Callback Methods
        '***********************************************************************
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="IAASalvageAssignment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="IAASalvageAssignment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
