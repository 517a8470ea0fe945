' Defines the request and response messages for saving LnVehicleAI items on one vehicle of a loss
' notice image. RequestData identifies the vehicle with ClaimLnMasterId, ClaimLnImageNum and
' ClaimLnVehicleNum and holds the collection of items. ResponseData reports success with a single
' flag. With EmitDefaultValue False on every member, default numbers and Nothing references are
' left out of the serialized form. The collection has no lazy creation, so it is Nothing until
' assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.SaveLossNoticeVehicleAIs
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(LnVehicleAI))>
    Public Class RequestData
        Inherits RequestDataBase
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' This number selects the vehicle within the master and image given above. A value of 0 is
        ''' simply not written.
        ''' </summary>
        <DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)>
        Private m_ClaimLnVehicleNum As Integer
        <DataMember(Name:="LnVehicleAIs", EmitDefaultValue:=False)>
        Private m_LnVehicleAIs As InsCollection(Of LnVehicleAI)

        'Internal Properties
#Region "Private Properties"
#End Region

        'Public Properties
#Region "Public Properties"
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                m_ClaimLnMasterId = value
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                m_ClaimLnImageNum = value
            End Set
        End Property

        Public Property ClaimLnVehicleNum() As Integer
            Get
                Return m_ClaimLnVehicleNum
            End Get
            Set(value As Integer)
                m_ClaimLnVehicleNum = value
            End Set
        End Property

        Public Property LnVehicleAIs() As InsCollection(Of LnVehicleAI)
            Get
                ' No lazy instantiation happens here, unlike ClaimControlVehicleAIs. Reading this
                ' before assignment returns Nothing, and an unset collection is omitted from the
                ' request.
                Return m_LnVehicleAIs
            End Get
            Set(value As InsCollection(Of LnVehicleAI))
                m_LnVehicleAIs = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region

        ''' <summary>
        ''' These serialization callbacks exist but are empty, so field values pass through
        ''' unchanged.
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
        ''' A False Success is never written, so the response body for a failure carries no Success
        ''' element.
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
    ''' These strings name the wrapper elements of the SaveLossNoticeVehicleAIs request and response
    ''' bodies.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticeVehicleAIs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticeVehicleAIs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
