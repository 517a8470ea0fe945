' Defines the messages for an undisclosed driver report built from a policy image. The request
' carries the image and a system-generated flag, and the response returns an image together with a
' transmission object. Known type attributes register the image and transmission types with the
' data contract serializer. RequestBase and ResponseBase wrap the payloads as WCF messages with
' this operation's wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ISOPassportUndisclosedDriverReport
    ''' <summary>
    ''' Registering the image type lets the serializer accept it wherever it appears in the
    ''' request's object graph.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        ''' <summary>
        ''' This returns Nothing until set, and a Nothing image is dropped from the message rather
        ''' than sent as an empty element.
        ''' </summary>
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)>
        Private m_SystemGenerated As Boolean

        ''' <summary>
        ''' False is the default and is omitted, so the receiver sees false both when the flag was
        ''' cleared and when it was never sent.
        ''' </summary>
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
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

    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Objects.ThirdParty.ISOTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        ''' <summary>
        ''' The image is returned only when the service sets it. With no lazy creation, a reply
        ''' without it reads as Nothing.
        ''' </summary>
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(ByVal value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        <DataMember(Name:="ISOTransmission", EmitDefaultValue:=False)>
        Private m_ISOTransmission As Objects.ThirdParty.ISOTransmission

        ''' <summary>
        ''' The same rule applies here: an unset transmission is left out and comes back as Nothing.
        ''' </summary>
        Public Property ISOTransmission() As Objects.ThirdParty.ISOTransmission
            Get
                Return m_ISOTransmission
            End Get
            Set(ByVal value As Objects.ThirdParty.ISOTransmission)
                m_ISOTransmission = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ISOPassportUndisclosedDriverReport.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ISOPassportUndisclosedDriverReport.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
