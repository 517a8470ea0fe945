' Defines the messages for a research-mode order. Here the caller supplies a Location object
' directly, together with policy identifiers, instead of a location number inside an Image.
' RequestData carries the policy id, image number, version, policy number and client session,
' along with the same zip fallback and map options as the standard order. ResponseData returns a
' JSON result string, a Location, PPCBCEGInformation and a candidate count. Request and Response
' wrap these under the OrderCoreLogicResearchMode wrapper names. All members use EmitDefaultValue
' False, so zero numbers, False flags and Nothing references are omitted.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects

Namespace ThirdPartyService.OrderCoreLogicResearchMode

#Region " RequestData "
    ''' <summary>
    ''' Registers Location with the DataContractSerializer so that Location instances in this
    ''' contract can be resolved during deserialization.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Location))>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Private Members "

        ''' <summary>
        ''' PolicyId, PolicyImageNum and VersionId are Integers whose 0 value is not written. A
        ''' request with PolicyId 0 arrives with no PolicyId element and reads back as 0.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
        Private m_PolicyId As Integer
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
        Private m_PolicyImageNum As Integer
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)>
        Private m_VersionId As Integer
        ''' <summary>
        ''' The location travels as a whole object in this request. Leaving it as Nothing omits it
        ''' entirely.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Location
        ''' <summary>
        ''' Flags travel only when True, so to the receiver False and unset look the same.
        ''' </summary>
        <DataMember(Name:="FallBackToZip", EmitDefaultValue:=False)>
        Private m_FallBackToZip As Boolean
        <DataMember(Name:="GenerateMapImage", EmitDefaultValue:=False)>
        Private m_GenerateMapImage As Boolean
        ''' <summary>
        ''' A zero zoom, height or width is dropped from the message. For example, ZoomLevel 0 with
        ''' MapHeight 300 and MapWidth 300 sends only the two sizes, and the receiver reads
        ''' ZoomLevel as 0.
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
        ''' Strings are omitted only when Nothing. An empty PolicyNumber is still written as an
        ''' empty element.
        ''' </summary>
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
        Private m_PolicyNumber As String
        ''' <summary>
        ''' ClientSessionId follows the same rule: Nothing is omitted, and an empty string is sent.
        ''' </summary>
        <DataMember(Name:="ClientSessionId", EmitDefaultValue:=False)>
        Private m_ClientSessionId As String
#End Region

#Region "Public Properties"
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                m_PolicyId = value
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                m_PolicyImageNum = value
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                m_VersionId = value
            End Set
        End Property

        Public Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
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

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                m_PolicyNumber = value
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
    ''' Registers Location and PPCBCEGInformation as known types so the serializer can resolve both
    ''' when it reads the reply.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Location))>
    <KnownType(GetType(Objects.ThirdParty.CoreLogic.PPCBCEGInformation))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Private Members "
        ''' <summary>
        ''' Holds JSON as plain text. The contract does not parse it, so any structure inside is for
        ''' the caller to interpret.
        ''' </summary>
        <DataMember(Name:="JSONResult", EmitDefaultValue:=False)>
        Private m_JSONResult As String
        ''' <summary>
        ''' The returned Location is omitted when Nothing, so callers must check for Nothing before
        ''' using it.
        ''' </summary>
        <DataMember(Name:="Location", EmitDefaultValue:=False)>
        Private m_Location As Location
        <DataMember(Name:="PPCBCEGInformation", EmitDefaultValue:=False)>
        Private m_PPCBCEGInformation As Objects.ThirdParty.CoreLogic.PPCBCEGInformation
        ''' <summary>
        ''' The count is carried as a String. Nothing is dropped, while an empty string is still
        ''' sent.
        ''' </summary>
        <DataMember(Name:="NumberOfCandidates", EmitDefaultValue:=False)>
        Private m_NumberOfCandidates As String
#End Region

#Region "Public Properties"
        Public Property JSONResult() As String
            Get
                Return m_JSONResult
            End Get
            Set(ByVal value As String)
                m_JSONResult = value
            End Set
        End Property
        ''' <summary>
        ''' Plain getter with no lazy creation. Reading it after the element was omitted yields
        ''' Nothing.
        ''' </summary>
        Public Property Location() As Location
            Get
                Return m_Location
            End Get
            Set(ByVal value As Location)
                m_Location = value
            End Set
        End Property
        ''' <summary>
        ''' Left as Nothing, and therefore omitted, when the reply carries no such information.
        ''' </summary>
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
    ''' These wrapper element names differ from those of the standard order, so the two operations'
    ''' messages cannot be exchanged for one another.
    ''' </summary>
    <MessageContract(WrapperName:="OrderCoreLogicResearchMode.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
        End Sub

    End Class

    <MessageContract(WrapperName:="OrderCoreLogicResearchMode.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
#End Region

End Namespace
