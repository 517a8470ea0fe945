' Sends a policy image with a package part number for FillPolicyImageData and receives a policy
' image back, together with a ThirdPartyScreenData object. Both data classes have an empty public
' constructor and plain pass-through properties with no callbacks. Unset members therefore stay
' Nothing or 0, and through EmitDefaultValue:=False they are simply left out of the serialized
' message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.FillPolicyImageData
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region " Data Members "

        ''' <summary>
        ''' The request and the response each declare their own PolicyImage member under the same
        ''' wire name, and each setter stores whatever it is given without checks.
        ''' </summary>
        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

        ''' <summary>
        ''' A PackagePartNum of 0 is not written and deserializes back to 0, so the service cannot
        ''' tell 0 from an absent value.
        ''' </summary>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Private m_PackagePartNum As Integer

#End Region
#Region " Public Properties "

        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                m_PackagePartNum = value
            End Set
        End Property

#End Region
#Region " Constructors "

        ''' <summary>
        ''' The serializer does not call this constructor when it reads a message, so any setup
        ''' added here would run only for instances created in code.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region
#Region " Public Properties "
#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Data Members "

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)>
        Private m_PolicyImage As Diamond.Common.Objects.Policy.Image

        <DataMember(Name:="ThirdPartyScreenData", EmitDefaultValue:=False)>
        Private m_ThirdPartyScreenData As ThirdPartyScreenData

#End Region
#Region " Constructors "

        ''' <summary>
        ''' As with the request, a received response is built without this constructor running.
        ''' </summary>
        Public Sub New()

        End Sub

#End Region
#Region " Public Properties "

        Public Property PolicyImage() As Diamond.Common.Objects.Policy.Image
            Get
                Return m_PolicyImage
            End Get
            Set(value As Diamond.Common.Objects.Policy.Image)
                m_PolicyImage = value
            End Set
        End Property

        ''' <summary>
        ''' Unlike the report file properties of the BeginSession and Gather responses, this getter
        ''' creates nothing, so a response without screen data returns Nothing.
        ''' </summary>
        Public Property ThirdPartyScreenData As ThirdPartyScreenData
            Get
                Return m_ThirdPartyScreenData
            End Get
            Set
                m_ThirdPartyScreenData = Value
            End Set
        End Property

#End Region
#Region " Public Methods "
#End Region
#Region " Event Handlers "
#End Region

    End Class

    <MessageContract(WrapperName:="FillPolicyImageData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="FillPolicyImageData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
