' Defines messages whose request carries an ArrayList of vehicle numbers, a policy image and a
' SystemGenerated flag, and whose reply returns a policy image. Request and Response wrap these in
' message contracts whose wrapper names join the operation name and Request or Response with a
' dot. The request's PolicyImage property never returns Nothing and creates an empty image on
' first read. The serializer works on the fields, so it still omits an image nobody set or read.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.OrderCarfaxTBC
''' <summary>
'''  Request data.
''' </summary>
<DataContract()>
Public Class RequestData
    Inherits RequestDataBase

#Region "Declarations"
    ''' <summary>
    ''' VehicleNums has no default instance. Left as Nothing it is omitted, and the receiver's
    ''' property returns Nothing.
    ''' </summary>
    <DataMember(Name:="VehicleNums", EmitDefaultValue:=False)> _
    Private m_VehicleNums As ArrayList

    <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> _
    Private m_PolicyImage As Common.Objects.Policy.Image

    ''' <summary>
    ''' SystemGenerated is written only when True, and an omitted element reads as False.
    ''' </summary>
    <DataMember(Name:="SystemGenerated", EmitDefaultValue:=False)> _
    Private m_SystemGenerated As Boolean
#End Region

#Region "Properties"
    Public Property VehicleNums() As ArrayList
        Get
            Return m_VehicleNums
        End Get
        Set(value As ArrayList)
            m_VehicleNums = value
        End Set
    End Property

    ''' <summary>
    ''' The first read of an unset image stores a new empty Image in the field. From then on the
    ''' message carries that empty image instead of omitting it.
    ''' </summary>
    Public Property PolicyImage() As Objects.Policy.Image
        Get
            If m_PolicyImage Is Nothing Then
                m_PolicyImage = New Objects.Policy.Image
            End If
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
End Class

''' <summary>
'''  Response data.
''' </summary>
<DataContract()>
Public Class ResponseData
    Inherits ResponseDataBase

#Region "Declarations"
    ''' <summary>
    ''' Unlike the request's PolicyImage, this getter has no fallback, so a reply sent without an
    ''' image gives Nothing to the receiver.
    ''' </summary>
    <DataMember(Name:="Image", EmitDefaultValue:=False)> _
    Private m_Image As Common.Objects.Policy.Image
#End Region

#Region "Properties"
    Public Property Image() As Common.Objects.Policy.Image
        Get
            Return m_Image
        End Get
        Set(value As Common.Objects.Policy.Image)
            m_Image = value
        End Set
    End Property
#End Region
#Region "Event Handlers"
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    End Sub
#End Region
End Class

''' <summary>
'''  Request
''' </summary>
<MessageContract(WrapperName:="OrderCarfaxTBC.Request")> _
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class

''' <summary>
'''  Response
''' </summary>
<MessageContract(WrapperName:="OrderCarfaxTBC.Response")> _
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
