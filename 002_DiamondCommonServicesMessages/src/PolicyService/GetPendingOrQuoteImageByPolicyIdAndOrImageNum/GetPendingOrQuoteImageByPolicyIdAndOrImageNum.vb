' Sends a policy id and an image number and returns one policy image. Each is wrapped in a
' DataContract body carried by the Request and Response message contracts.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace PolicyService.GetPendingOrQuoteImageByPolicyIdAndOrImageNum

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Both keys have EmitDefaultValue False. A 0 for either is not written, and the service
        ''' reads 0, the same as if the caller had never set it.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Private m_PolicyId As Integer

        Public Property PolicyId As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal Value As Integer)
                m_PolicyId = Value
            End Set
        End Property

        <DataMember(Name:="ImageNumber", EmitDefaultValue:=False)> _
        Private m_ImageNumber As Integer
        Public Property ImageNumber As Integer
            Get
                Return m_ImageNumber
            End Get
            Set(ByVal Value As Integer)
                m_ImageNumber = Value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Omitted when Nothing, so a response with no image leaves Image as Nothing on the
        ''' receiving side.
        ''' </summary>
        <DataMember(Name:="Image", EmitDefaultValue:=False)> _
        Private m_Image As Objects.Policy.Image
        Public Property Image As Objects.Policy.Image
            Get
                Return m_Image
            End Get
            Set(ByVal Value As Objects.Policy.Image)
                m_Image = Value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetPendingOrQuoteImageByPolicyIdAndOrImageNum.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
