Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace ThirdPartyService.OrderRedMountain
    ''' <summary>
    ''' Request to order vehicle data for a policy image and a list of VINs.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

#Region " Member Variables "

        <DataMember(Name:="PolicyImage", EmitDefaultValue:=False)> Private m_PolicyImage As Diamond.Common.Objects.Policy.Image
        ''' <summary>
        ''' VINs are passed as given. Nothing here trims, validates or removes duplicates, so a
        ''' repeated VIN is sent twice.
        ''' </summary>
        <DataMember(Name:="VINList", EmitDefaultValue:=False)> Private m_VINList As List(Of String)

#End Region '' Member Variables 

#Region " Public Members "
        Public Property PolicyImage() As Image
            Get
                ' Reading the property creates an empty Image. That object is then serialized
                ' rather than omitted.
                If m_PolicyImage Is Nothing Then m_PolicyImage = New Image
                Return m_PolicyImage
            End Get
            Set(ByVal value As Image)
                m_PolicyImage = value
            End Set
        End Property

        Public Property VINList() As List(Of String)
            Get
                ' Never returns Nothing, so callers can add VINs straight to the returned list.
                If m_VINList Is Nothing Then
                    m_VINList = New List(Of String)
                End If
                Return m_VINList
            End Get
            Set(ByVal Value As List(Of String))
                m_VINList = Value
            End Set
        End Property

#End Region '' Public Members 

#Region " Methods "

#End Region '' Methods 
    End Class

    ''' <summary>
    ''' Response returning the policy image after the vehicle data order.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

#Region " Member Variables "
        <DataMember(Name:="Image", EmitDefaultValue:=False)> Private m_Image As Diamond.Common.Objects.Policy.Image
#End Region '' Member Variables 

#Region " Public Members "

        Public Property Image() As Diamond.Common.Objects.Policy.Image
            Get
                ' Not created on read, so this is Nothing whenever the service sends no image.
                Return m_Image
            End Get
            Set(ByVal value As Diamond.Common.Objects.Policy.Image)
                m_Image = value
            End Set
        End Property
#End Region '' Public Members 

#Region " Methods "

#Region " SerializationCallback "

        ''' <summary>
        ''' Empty callbacks that change nothing during serialization.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub

#End Region '' SerializationCallback 

#End Region '' Methods 

    End Class


#Region " Request "

    ' Call the RequestBase which is using generic class to implement the common properties of each request.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="OrderRedMountain.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

#End Region '' Request 

#Region " Response "

    ' Call the ResponseBase which is using generic class to implement the common properties of each response.
    ' Specify the WrapperName so that all Xml messages will be wrapped with the specified WrapperName.
    <System.ServiceModel.MessageContract(WrapperName:="OrderRedMountain.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

#End Region '' Response 

End Namespace
