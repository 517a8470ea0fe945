' Defines the request and response messages for saving a set of ClaimControlPropertyAI items
' against one claim-control property. Request wraps RequestData, which names the target through
' ClaimControlId plus ClaimControlPropertyNum and carries the items. Response wraps ResponseData,
' which reports the result in its Success flag. The private fields are the data members, and
' EmitDefaultValue is False on each, so a zero id, a False flag or a Nothing collection is left
' out of the message and is read back as the type default.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveClaimControlPropertyAIs
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(ClaimControlPropertyAI))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' A ClaimControlId of 0 is not written, and the receiver still sees 0 because the field
        ''' keeps its default when the element is absent.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        ''' <summary>
        ''' Together with ClaimControlId, this selects which property of the claim control the items
        ''' belong to. A value of 0 is omitted from the message.
        ''' </summary>
        <DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
        Private m_ClaimControlPropertyNum As Integer
        <DataMember(Name:="ClaimControlPropertyAIs", EmitDefaultValue:=False)>
        Private m_ClaimControlPropertyAIs As InsCollection(Of ClaimControlPropertyAI)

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

        Public Property ClaimControlPropertyNum() As Integer
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(value As Integer)
                m_ClaimControlPropertyNum = value
            End Set
        End Property

        Public Property ClaimControlPropertyAIs() As InsCollection(Of ClaimControlPropertyAI)
            Get
                ' The first read creates an empty collection, so callers can add items without a
                ' null check. The serializer reads the field rather than this getter. A request
                ' whose getter was never called therefore sends no collection, while one read at
                ' least once sends an empty collection element.
                If m_ClaimControlPropertyAIs Is Nothing Then m_ClaimControlPropertyAIs = New InsCollection(Of ClaimControlPropertyAI)
                Return m_ClaimControlPropertyAIs
            End Get
            Set(value As InsCollection(Of ClaimControlPropertyAI))
                m_ClaimControlPropertyAIs = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region

        ''' <summary>
        ''' The three serialization hooks run at their stages but change nothing, so fields travel
        ''' exactly as they were set. ValidateSubroAdjuster shows the kind of per-field
        ''' normalization that can go in hooks like these.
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
        ''' A False result is not emitted. The client reads False whether the element is missing or
        ''' explicitly false, so those two cases cannot be told apart.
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
    ''' WrapperName sets the wrapper element name of the message body. Renaming it changes the name
    ''' that client and service match on.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimControlPropertyAIs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveClaimControlPropertyAIs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
