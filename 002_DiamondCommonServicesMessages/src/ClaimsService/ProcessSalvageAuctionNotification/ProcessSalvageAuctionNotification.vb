' Message contracts for processing a salvage auction notification for a claim vehicle. The request
' carries the ClaimControlVehicle, the auction number, a user id, the claim number and task text.
' The response reports success along with a workflow id. ClaimControlVehicle is created on demand
' in its getter, so callers can set its members without creating it first, while the other fields
' use plain storage.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.ProcessSalvageAuctionNotification
    <DataContract>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' This field is what gets serialized, and it is omitted when it is Nothing. In that case
        ''' the receiver's getter supplies a new empty ClaimControlVehicle in its place.
        ''' </summary>
        <DataMember(Name:="ClaimControlVehicle", EmitDefaultValue:=False)>
        Private m_ClaimControlVehicle As ClaimControl.ClaimControlVehicle
        ''' <summary>
        ''' ClaimControlVehicle to create salvage auction file for
        ''' </summary>
        Public Property ClaimControlVehicle As ClaimControl.ClaimControlVehicle
            Get
                If m_ClaimControlVehicle Is Nothing Then
                    m_ClaimControlVehicle = New ClaimControl.ClaimControlVehicle
                End If
                Return m_ClaimControlVehicle
            End Get
            Set(value As ClaimControl.ClaimControlVehicle)
                m_ClaimControlVehicle = value
            End Set
        End Property

        ''' <summary>
        ''' AuctionNum and UserId follow the integer rule: 0 is not sent and arrives as 0.
        ''' </summary>
        <DataMember(Name:="AuctionNum", EmitDefaultValue:=False)>
        Private m_AuctionNum As Integer
        Public Property AuctionNum As Integer
            Get
                Return m_AuctionNum
            End Get
            Set(value As Integer)
                m_AuctionNum = value
            End Set
        End Property

        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Private m_UserId As Integer
        Public Property UserId As Integer
            Get
                Return m_UserId
            End Get
            Set(value As Integer)
                m_UserId = value
            End Set
        End Property

        ''' <summary>
        ''' ClaimNum and TaskText have no lazy default, so Nothing is omitted and arrives as
        ''' Nothing. An empty string is not the default value and is still sent.
        ''' </summary>
        <DataMember(Name:="ClaimNum", EmitDefaultValue:=False)>
        Private m_ClaimNum As String
        Public Property ClaimNum As String
            Get
                Return m_ClaimNum
            End Get
            Set(value As String)
                m_ClaimNum = value
            End Set
        End Property

        <DataMember(Name:="TaskText", EmitDefaultValue:=False)>
        Private m_TaskText As String
        Public Property TaskText As String
            Get
                Return m_TaskText
            End Get
            Set(value As String)
                m_TaskText = value
            End Set
        End Property
    End Class

    <DataContract>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' A response with Success False and WorkflowId 0 carries neither element, and both read
        ''' back as their defaults.
        ''' </summary>
        <DataMember(Name:="WorkflowId", EmitDefaultValue:=False)>
        Private m_WorkflowId As Integer
        Public Property WorkflowId As Integer
            Get
                Return m_WorkflowId
            End Get
            Set(value As Integer)
                m_WorkflowId = value
            End Set
        End Property

        ''' <summary>
        ''' These serializer hooks run before writing, after writing and after reading this
        ''' response. Their bodies are empty, so the payload is unchanged.
        ''' </summary>
        <OnSerializingAttribute()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerializedAttribute()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserializedAttribute()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class


    <System.ServiceModel.MessageContractAttribute(WrapperName:="ProcessSalvageAuctionNotification.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="ProcessSalvageAuctionNotification.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
