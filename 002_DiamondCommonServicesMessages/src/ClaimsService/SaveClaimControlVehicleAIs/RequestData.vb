' Defines the request and response messages for saving ClaimControlVehicleAI items attached to one
' vehicle of a claim control. RequestData pairs ClaimControlId with ClaimControlVehicleNum to pick
' the vehicle and holds the item collection. ResponseData returns only a Success flag, and the
' Request and Response message contracts wrap these two classes. Because EmitDefaultValue is False
' on every member, zero numbers, False and Nothing are dropped from the serialized form.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveClaimControlVehicleAIs
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(ClaimControlVehicleAI))>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' A ClaimControlVehicleNum of 0 is not written to the message and arrives at the receiver
        ''' as 0 anyway.
        ''' </summary>
        <DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleNum As Integer
        <DataMember(Name:="ClaimControlVehicleAIs", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicleAIs As InsCollection(Of ClaimControlVehicleAI)

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                m_ClaimControlId = value
            End Set
        End Property

        Public Property ClaimControlVehicleNum() As Integer
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimControlVehicleNum = value
            End Set
        End Property

        Public Property ClaimControlVehicleAIs() As InsCollection(Of ClaimControlVehicleAI)
            Get
                ' The getter lazily creates an empty collection, so it never returns Nothing to a
                ' caller. If no code reads the property before sending, the field is still Nothing
                ' and the collection is omitted entirely.
                If m_ClaimControlVehicleAIs Is Nothing Then m_ClaimControlVehicleAIs = New InsCollection(Of ClaimControlVehicleAI)
                Return m_ClaimControlVehicleAIs
            End Get
            Set(value As InsCollection(Of ClaimControlVehicleAI))
                m_ClaimControlVehicleAIs = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region

        ''' <summary>
        ''' These hooks are empty. Serialization and deserialization leave every field as the
        ''' serializer wrote or read it.
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class
    <DataContract(Name:="ResponseData")>
    Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' When the save fails, Success stays False and is not emitted, so the caller gets False by
        ''' default.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region
    End Class
    ''' <summary>
    ''' These wrapper names are the element names on the wire. The Request and Response pair must
    ''' keep matching names.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimControlVehicleAIs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimControlVehicleAIs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
