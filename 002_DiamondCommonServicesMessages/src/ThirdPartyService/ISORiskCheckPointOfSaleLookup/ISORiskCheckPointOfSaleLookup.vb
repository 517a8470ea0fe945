Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ISORiskCheckPointOfSaleLookup


    ''' <summary>
    ''' The data-specific class representing a request for the ISORiskCheckPointOfSaleLookup message 
    ''' that should be processed by the ThirdPartyService.
    ''' This is the class that client applications should use to populate the request properties.
    ''' Request-specific header info should be populated in the RequestDataBase class.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Class Members "
        ''' <summary>
        ''' PolicyImage is omitted when Nothing rather than sent empty. The receiving side then sees
        ''' Nothing, not an empty image.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
        ''' <summary>
        ''' SystemGenerated is only written when True. An omitted element reads as False.
        ''' </summary>
        <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> Private m_SystemGenerated As Boolean
#End Region

#Region " Public Interface "
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
        Public Property SystemGenerated() As Boolean
            Get
                Return m_SystemGenerated
            End Get
            Set(value As Boolean)
                m_SystemGenerated = value
            End Set
        End Property
#End Region

#Region " Serialization "
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
#End Region

    End Class



    ''' <summary>
    ''' The data-specific class representing a response from the ISORiskCheckPointOfSaleLookup message 
    ''' that is processed by the ThirdPartyService.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


#Region " Class Members "
        ''' <summary>
        ''' The response image is omitted when Nothing and then deserializes as Nothing. Callers
        ''' must check for that before use.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Objects.Policy.Image
#End Region

#Region " Public Interface "
        Public Property PolicyImage() As Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property
#End Region


    End Class

    ''' <summary>
    ''' The service-specific class representing a request instance that should be processed by the ThirdPartyService.
    ''' </summary>
    <MessageContract(WrapperName:="ISORiskCheckPointOfSaleLookup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' The service-specific class representing a response instance that is returned by the ThirdPartyService for the corresponding request.
    ''' </summary>
    <MessageContract(WrapperName:="ISORiskCheckPointOfSaleLookup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
