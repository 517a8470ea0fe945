' Defines the messages for an order against one location of a policy image. RequestData names the
' Image and a location number, and adds options for zip fallback and for a map image with its
' zoom, size and display flags. ResponseData returns the Image together with PPCBCEGInformation
' and a candidate count. Request and Response wrap these under the OrderCoreLogic wrapper names.
' Every member uses EmitDefaultValue False, so false flags, zero sizes and Nothing references are
' absent from the message and take their defaults on the receiving side.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderCoreLogic

#Region " RequestData "
    ''' <summary>
    ''' KnownType registers Location with the DataContractSerializer so that a Location instance can
    ''' be written and read where a member is declared with a more general type.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Location))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image
        ''' <summary>
        ''' An IdValue left as Nothing is omitted from the message.
        ''' </summary>
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
        Private m_LocationNum As IdValue
        ''' <summary>
        ''' Each Boolean option here is sent only when True. On the wire, a False value cannot be
        ''' told apart from one never set.
        ''' </summary>
        <DataMember(Name:="FallBackToZip", EmitDefaultValue:=False)>
        Private m_FallBackToZip As Boolean
        <DataMember(Name:="GenerateMapImage", EmitDefaultValue:=False)>
        Private m_GenerateMapImage As Boolean
        ''' <summary>
        ''' Decimal map settings are omitted when 0, so a receiver cannot tell a zero zoom, height
        ''' or width from an unset one. For example, MapHeight 0 and MapWidth 400 send only
        ''' MapWidth.
        ''' </summary>
        <DataMember(Name:="ZoomLevel", EmitDefaultValue:=False)>
        Private m_ZoomLevel As Decimal
        <DataMember(Name:="MapHeight", EmitDefaultValue:=False)>
        Private m_MapHeight As Decimal
        <DataMember(Name:="MapWidth", EmitDefaultValue:=False)>
        Private m_MapWidth As Decimal
        <DataMember(Name:="InteractiveMap", EmitDefaultValue:=False)>
        Private m_InteractiveMap As Boolean
        <DataMember(Name:="HideLocation", EmitDefaultValue:=False)>
        Private m_HideLocation As Boolean
        ''' <summary>
        ''' An empty string is still written. Only Nothing is dropped, because Nothing is the String
        ''' default.
        ''' </summary>
        <DataMember(Name:="ClientSessionId", EmitDefaultValue:=False)>
        Private m_ClientSessionId As String

#End Region

#Region "Public Properties"
        Public Property Image() As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property

        Public Property LocationNum() As IdValue
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                m_LocationNum = value
            End Set
        End Property

        Public Property FallBackToZip() As Boolean
            Get
                Return m_FallBackToZip
            End Get
            Set(value As Boolean)
                m_FallBackToZip = value
            End Set
        End Property

        Public Property GenerateMapImage() As Boolean
            Get
                Return m_GenerateMapImage
            End Get
            Set(value As Boolean)
                m_GenerateMapImage = value
            End Set
        End Property

        Public Property ZoomLevel() As Decimal
            Get
                Return m_ZoomLevel
            End Get
            Set(value As Decimal)
                m_ZoomLevel = value
            End Set
        End Property

        Public Property MapHeight() As Decimal
            Get
                Return m_MapHeight
            End Get
            Set(value As Decimal)
                m_MapHeight = value
            End Set
        End Property

        Public Property MapWidth() As Decimal
            Get
                Return m_MapWidth
            End Get
            Set(value As Decimal)
                m_MapWidth = value
            End Set
        End Property

        Public Property InteractiveMap() As Boolean
            Get
                Return m_InteractiveMap
            End Get
            Set(value As Boolean)
                m_InteractiveMap = value
            End Set
        End Property

        Public Property HideLocation() As Boolean
            Get
                Return m_HideLocation
            End Get
            Set(value As Boolean)
                m_HideLocation = value
            End Set
        End Property

        Public Property ClientSessionId() As String
            Get
                Return m_ClientSessionId
            End Get
            Set(value As String)
                m_ClientSessionId = value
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
#End Region

#Region " ResponseData "
    ''' <summary>
    ''' Registers Location and PPCBCEGInformation as known types so the serializer can resolve them
    ''' when they appear in this reply.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Location))>
    <KnownType(GetType(Objects.ThirdParty.CoreLogic.PPCBCEGInformation))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "
        ''' <summary>
        ''' The same Image type sent in the request is also carried back in the reply.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)>
        Private m_Image As Image
        <DataMember(Name:="PPCBCEGInformation", EmitDefaultValue:=False)>
        Private m_PPCBCEGInformation As Objects.ThirdParty.CoreLogic.PPCBCEGInformation
        ''' <summary>
        ''' Kept as a String rather than a number, so the count travels as text. An empty value is
        ''' still serialized, while Nothing is not.
        ''' </summary>
        <DataMember(Name:="NumberOfCandidates", EmitDefaultValue:=False)>
        Private m_NumberOfCandidates As String
#End Region

#Region "Public Properties"
        Public Property Image() As Image
            Get
                Return m_Image
            End Get
            Set(ByVal value As Image)
                m_Image = value
            End Set
        End Property
        Public Property PPCBCEGInformation() As Objects.ThirdParty.CoreLogic.PPCBCEGInformation
            Get
                Return m_PPCBCEGInformation
            End Get
            Set(ByVal value As Objects.ThirdParty.CoreLogic.PPCBCEGInformation)
                m_PPCBCEGInformation = value
            End Set
        End Property
        Public Property NumberOfCandidates As String
            Get
                Return m_NumberOfCandidates
            End Get
            Set(ByVal value As String)
                m_NumberOfCandidates = value
            End Set
        End Property
#End Region

#Region " Constructors "
        Public Sub New()
        End Sub

#End Region

    End Class
#End Region

#Region " Request / Response "
    ''' <summary>
    ''' WrapperName fixes the name of the message body's wrapper element. Client and service must
    ''' use the same name for the message to bind.
    ''' </summary>
    <MessageContract(WrapperName:="OrderCoreLogic.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="OrderCoreLogic.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
#End Region

End Namespace
