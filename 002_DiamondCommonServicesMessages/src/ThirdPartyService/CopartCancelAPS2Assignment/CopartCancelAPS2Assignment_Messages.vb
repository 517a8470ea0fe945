' Defines the message shapes returned when an assignment is cancelled: a response payload with a
' collection of transmission records, a claim control vehicle and a success flag, plus wrapped
' Request and Response envelopes. Both reference members of the payload are created lazily by
' their getters, so callers can read them without null checks.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.Copart

Namespace ThirdPartyService.CopartCancelAPS2Assignment

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, a Nothing collection is left out of the message, and on the
        ''' receiving side the field stays Nothing until the getter is read.
        ''' </summary>
        <DataMember(Name:="CopartTransmissions", EmitDefaultValue:=False)> _
        Private m_CopartTransmissions As InsCollection(Of CopartTransmission)
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)> _
        Private m_ClaimControlVehicle As Diamond.Common.Objects.Claims.ClaimControl.ClaimControlVehicle
        ''' <summary>
        ''' False equals the default and is not written, so a receiver cannot tell an explicit
        ''' failure from a flag that was never set; both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean

        ''' <summary>
        ''' The getter creates and stores an empty collection on first read, so it never returns
        ''' Nothing. Reading it before sending therefore puts an empty collection on the wire
        ''' instead of omitting it.
        ''' </summary>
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

        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' The serialization hooks are empty, so fields are written and read exactly as they stand.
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

    ''' <summary>
    ''' IsWrapped places the body inside an element named by WrapperName, so that name has to match
    ''' on client and service.
    ''' </summary>
    <MessageContract(WrapperName:="CopartCancelAPS2Assignment.Request", IsWrapped:=True)> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="CopartCancelAPS2Assignment.Response", IsWrapped:=True)> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
