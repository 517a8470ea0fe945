' Defines the request and response messages for saving LnPropertyAI items on one property of a
' loss notice image. RequestData locates the property by three integers, ClaimLnMasterId,
' ClaimLnImageNum and ClaimLnPropertyNum, and carries the items. ResponseData returns a Success
' flag. Every member sets EmitDefaultValue to False, so zeros, False and Nothing are skipped in
' the message. Unlike the claim-control variants, the item collection getter has no lazy creation.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.SaveLossNoticePropertyAIs
    <DataContract(Name:="RequestData")>
    <KnownType(GetType(LnPropertyAI))>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The three numbers form the path master, image, property. Each one that is 0 is dropped
        ''' from the message and read back as 0.
        ''' </summary>
        <DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)>
        Private m_ClaimLnMasterId As Integer
        <DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)>
        Private m_ClaimLnImageNum As Integer
        <DataMember(Name:="ClaimLnPropertyNum", EmitDefaultValue:=False)>
        Private m_ClaimLnPropertyNum As Integer
        <DataMember(Name:="LnPropertyAIs", EmitDefaultValue:=False)>
        Private m_LnPropertyAIs As InsCollection(Of LnPropertyAI)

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

        Public Property ClaimLnPropertyNum() As Integer
            Get
                Return m_ClaimLnPropertyNum
            End Get
            Set(value As Integer)
                m_ClaimLnPropertyNum = value
            End Set
        End Property

        Public Property LnPropertyAIs() As InsCollection(Of LnPropertyAI)
            Get
                ' This getter returns the field as is. A request built without setting the
                ' collection yields Nothing here and sends no LnPropertyAIs element, so callers
                ' must assign a collection before adding items.
                Return m_LnPropertyAIs
            End Get
            Set(value As InsCollection(Of LnPropertyAI))
                m_LnPropertyAIs = value
            End Set
        End Property
#End Region

        'Public Methods
#Region "Public Methods"
#End Region

        ''' <summary>
        ''' These hooks are no-ops at every serialization stage, so nothing is normalized before
        ''' sending or after receiving.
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
        ''' Success is only emitted when True. False is implied when the element is missing.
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
    ''' The wrapper element names are fixed per operation. Clients bind to these exact strings.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticePropertyAIs.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <System.ServiceModel.MessageContract(WrapperName:="SaveLossNoticePropertyAIs.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
