' Defines the messages for a coverage verifier lookup keyed on a policy image. The request sends
' the image with a system-generated flag and a package part number, and the response returns an
' image and a transmission object. Both payloads register their complex member types as known
' types so the data contract serializer accepts them. RequestBase and ResponseBase wrap each
' payload as a WCF message under this operation's wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ISOPassportCoverageVerifierLookup
    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    Public Class RequestData
        Inherits RequestDataBase

        '***********************************************************************
        '* Constructor
        '***********************************************************************
        Public Sub New()
            ' Setting 0 matches the Integer default. Because EmitDefaultValue is off, 0 is never
            ' written, and a receiver that gets no element also reads 0.
            m_PackagePartNum = 0
        End Sub

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

        ''' <summary>
        ''' This returns Nothing until an image is assigned, and a Nothing image is left out of the
        ''' message.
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
        ''' False is not written, so only a true flag reaches the receiver; absent and false read
        ''' the same.
        ''' </summary>
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(ByVal value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property

        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer

        ''' <summary>
        ''' Any nonzero part number is sent, while 0 is treated as not set and omitted.
        ''' </summary>
        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                m_PackagePartNum = value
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

    ''' <summary>
    ''' Known types let the serializer recognize these types anywhere in this payload's object
    ''' graph. The match-score-reason type is registered although no member here is declared with
    ''' it.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Objects.Policy.Image))>
    <KnownType(GetType(Objects.ThirdParty.ISOCoverageVerifierMatchScoreReason))>
    <KnownType(GetType(Objects.ThirdParty.ISOTransmission))>
    Public Class ResponseData
        Inherits ResponseDataBase

        '***********************************************************************
        '* Properties
        '***********************************************************************
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Objects.Policy.Image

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
        ''' This is Nothing until assigned and is then omitted from the message, so callers must
        ''' check for Nothing after the response arrives.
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

    <MessageContract(WrapperName:="ISOPassportCoverageVerifierLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ISOPassportCoverageVerifierLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
